<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test gets its own host install in a new folder with a dot in its name, with the registry
' values pointed at it, and a shown Form1 to work through as a user does.
Public MustInherit Class Host
    Implements IDisposable
    Protected Const Key As String = "Software\Dentrix Dental Systems, Inc.\Dentrix\General"
    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "cpy.test" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Cust As String = Path.Combine(Dir, "install", "Cust")
    Protected ReadOnly Exported As String = Path.Combine(Dir, "documents", "Cust")
    Protected Form As WindowsApplication1.Form1

    Sub New()
        Directory.CreateDirectory(Cust)
        Directory.CreateDirectory(Path.Combine(Dir, "documents"))
        For Each id In {"DDS1", "DDS2", "Default"}
            For Each kind In {".chart.startup", ".perio.startup"}
                File.WriteAllText(Path.Combine(Cust, id & kind), kind & " of " & id)
            Next
        Next
        With Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            .SetValue("EXEPATH", Dir & "/install/")
            .SetValue("DOCPATH", Dir & "/documents/")
        End With
    End Sub

    ' Shows Form1; returns the texts of the message boxes that its Load showed.
    Function Start() As List(Of String)
        Form = New WindowsApplication1.Form1()
        Return Answer(AddressOf Form.Show)
    End Function

    Function Find(name As String) As Object
        Dim found = Form.Controls.Find(name, True)
        If found.Length > 0 Then Return found(0)
        Return Form.MainMenuStrip.Items.Cast(Of ToolStripMenuItem).Select(Function(menu) menu.DropDownItems(name)).First(Function(item) item IsNot Nothing)
    End Function

    Function Click(name As String) As List(Of String)
        Return Answer(AddressOf Find(name).PerformClick)
    End Function

    Function Read(folder As String, name As String) As String
        Return File.ReadAllText(Path.Combine(folder, name))
    End Function

    ' Runs action and closes each message box that it shows, returning their texts.
    Function Answer(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If text IsNot Nothing Then texts.Add(text.GetValue(box)) : box.Close()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            open.Close()
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
