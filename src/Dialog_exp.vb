Public Class Dialog_exp
    Dim custpath As String
    Dim exports As String
    Private Sub Dialog_exp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        custpath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "EXEPATH", Nothing) & "Cust\"
        exports = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "DOCPATH", Nothing) & "Cust\"
        Label1.Text = "Export the Cust folder" & Chr(13) & "from " & custpath & Chr(13) & "to " & exports
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If My.Computer.FileSystem.DirectoryExists(custpath) Then
            My.Computer.FileSystem.CopyDirectory(custpath, exports, True) 'replace older copies in the export folder
            MsgBox("The operation was completed successfully.")
            Me.Close()
        Else
            MsgBox("The folder " & custpath & " could not be located.")
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
