<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_imp
    Inherits WindowsApplication1.Dialog_exp

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Dialog_imp
        '
        Me.Name = "Dialog_imp"
        Me.Text = "Import Cust"
        Me.ResumeLayout(False)

    End Sub
End Class
