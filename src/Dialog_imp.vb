Public Class Dialog_imp
    Dim custpath As String
    Dim exports As String
    Private Sub Dialog_imp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        custpath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "EXEPATH", Nothing) & "Cust\"
        exports = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "DOCPATH", Nothing) & "Cust\"
        Label1.Text = "Import the Cust folder" & Chr(13) & "from " & exports & Chr(13) & "to " & custpath
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If My.Computer.FileSystem.DirectoryExists(exports) Then
            My.Computer.FileSystem.CopyDirectory(exports, custpath, True) 'replace the Cust folder's files with the exported ones
            MsgBox("The operation was completed successfully.")
            Me.Close()
        Else
            MsgBox("The folder " & exports & " could not be located.  Export the Cust folder first.")
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
