<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Txt_from = New System.Windows.Forms.TextBox
        Me.Txt_to1 = New System.Windows.Forms.TextBox
        Me.Txt_to2 = New System.Windows.Forms.TextBox
        Me.Txt_to5 = New System.Windows.Forms.TextBox
        Me.Txt_to3 = New System.Windows.Forms.TextBox
        Me.Txt_to4 = New System.Windows.Forms.TextBox
        Me.Btn_go = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Men_impexp = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_imp = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_exp = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_hlp = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_abt = New System.Windows.Forms.ToolStripMenuItem
        Me.Rad_chart = New System.Windows.Forms.RadioButton
        Me.Rad_all = New System.Windows.Forms.RadioButton
        Me.Chk_default = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_from
        '
        Me.Txt_from.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_from.Location = New System.Drawing.Point(202, 240)
        Me.Txt_from.MaxLength = 4
        Me.Txt_from.Name = "Txt_from"
        Me.Txt_from.Size = New System.Drawing.Size(82, 20)
        Me.Txt_from.TabIndex = 0
        '
        'Txt_to1
        '
        Me.Txt_to1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_to1.Location = New System.Drawing.Point(26, 313)
        Me.Txt_to1.MaxLength = 4
        Me.Txt_to1.Name = "Txt_to1"
        Me.Txt_to1.Size = New System.Drawing.Size(82, 20)
        Me.Txt_to1.TabIndex = 1
        '
        'Txt_to2
        '
        Me.Txt_to2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_to2.Location = New System.Drawing.Point(114, 313)
        Me.Txt_to2.MaxLength = 4
        Me.Txt_to2.Name = "Txt_to2"
        Me.Txt_to2.Size = New System.Drawing.Size(82, 20)
        Me.Txt_to2.TabIndex = 2
        '
        'Txt_to5
        '
        Me.Txt_to5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_to5.Location = New System.Drawing.Point(202, 313)
        Me.Txt_to5.MaxLength = 4
        Me.Txt_to5.Name = "Txt_to5"
        Me.Txt_to5.Size = New System.Drawing.Size(82, 20)
        Me.Txt_to5.TabIndex = 3
        '
        'Txt_to3
        '
        Me.Txt_to3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_to3.Location = New System.Drawing.Point(290, 313)
        Me.Txt_to3.MaxLength = 4
        Me.Txt_to3.Name = "Txt_to3"
        Me.Txt_to3.Size = New System.Drawing.Size(82, 20)
        Me.Txt_to3.TabIndex = 4
        '
        'Txt_to4
        '
        Me.Txt_to4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_to4.Location = New System.Drawing.Point(378, 313)
        Me.Txt_to4.MaxLength = 4
        Me.Txt_to4.Name = "Txt_to4"
        Me.Txt_to4.Size = New System.Drawing.Size(82, 20)
        Me.Txt_to4.TabIndex = 5
        '
        'Btn_go
        '
        Me.Btn_go.Location = New System.Drawing.Point(186, 348)
        Me.Btn_go.Name = "Btn_go"
        Me.Btn_go.Size = New System.Drawing.Size(109, 45)
        Me.Btn_go.TabIndex = 6
        Me.Btn_go.Text = "&Copy"
        Me.Btn_go.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(301, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "The user ID to copy FROM"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(318, 297)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "The user IDs to copy TO"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(406, 147)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Men_impexp, Me.Menu_hlp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(483, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Men_impexp
        '
        Me.Men_impexp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_imp, Me.Menu_exp})
        Me.Men_impexp.Name = "Men_impexp"
        Me.Men_impexp.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.Men_impexp.Size = New System.Drawing.Size(112, 20)
        Me.Men_impexp.Text = "I&mport/Export Cust"
        '
        'Menu_imp
        '
        Me.Menu_imp.Name = "Menu_imp"
        Me.Menu_imp.Size = New System.Drawing.Size(152, 22)
        Me.Menu_imp.Text = "&Import"
        '
        'Menu_exp
        '
        Me.Menu_exp.Name = "Menu_exp"
        Me.Menu_exp.Size = New System.Drawing.Size(152, 22)
        Me.Menu_exp.Text = "&Export"
        '
        'Menu_hlp
        '
        Me.Menu_hlp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_abt})
        Me.Menu_hlp.Name = "Menu_hlp"
        Me.Menu_hlp.Size = New System.Drawing.Size(40, 20)
        Me.Menu_hlp.Text = "&Help"
        '
        'Menu_abt
        '
        Me.Menu_abt.Name = "Menu_abt"
        Me.Menu_abt.Size = New System.Drawing.Size(152, 22)
        Me.Menu_abt.Text = "&About..."
        '
        'Rad_chart
        '
        Me.Rad_chart.AutoSize = True
        Me.Rad_chart.Checked = True
        Me.Rad_chart.Location = New System.Drawing.Point(40, 207)
        Me.Rad_chart.Name = "Rad_chart"
        Me.Rad_chart.Size = New System.Drawing.Size(159, 17)
        Me.Rad_chart.TabIndex = 11
        Me.Rad_chart.TabStop = True
        Me.Rad_chart.Text = "&Only copy the Chart Settings"
        Me.Rad_chart.UseVisualStyleBackColor = True
        '
        'Rad_all
        '
        Me.Rad_all.AutoSize = True
        Me.Rad_all.Location = New System.Drawing.Point(40, 230)
        Me.Rad_all.Name = "Rad_all"
        Me.Rad_all.Size = New System.Drawing.Size(110, 17)
        Me.Rad_all.TabIndex = 12
        Me.Rad_all.Text = "Copy A&LL settings"
        Me.Rad_all.UseVisualStyleBackColor = True
        '
        'Chk_default
        '
        Me.Chk_default.AutoSize = True
        Me.Chk_default.Location = New System.Drawing.Point(202, 267)
        Me.Chk_default.Name = "Chk_default"
        Me.Chk_default.Size = New System.Drawing.Size(144, 17)
        Me.Chk_default.TabIndex = 13
        Me.Chk_default.Text = "Copy from the &Default file"
        Me.Chk_default.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 417)
        Me.Controls.Add(Me.Chk_default)
        Me.Controls.Add(Me.Rad_all)
        Me.Controls.Add(Me.Rad_chart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_go)
        Me.Controls.Add(Me.Txt_to4)
        Me.Controls.Add(Me.Txt_to3)
        Me.Controls.Add(Me.Txt_to5)
        Me.Controls.Add(Me.Txt_to2)
        Me.Controls.Add(Me.Txt_to1)
        Me.Controls.Add(Me.Txt_from)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Chart Settings Copier"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_from As System.Windows.Forms.TextBox
    Friend WithEvents Txt_to1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_to2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_to5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_to3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_to4 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_go As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Men_impexp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_imp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_exp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rad_chart As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_all As System.Windows.Forms.RadioButton
    Friend WithEvents Menu_hlp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_abt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chk_default As System.Windows.Forms.CheckBox
End Class
