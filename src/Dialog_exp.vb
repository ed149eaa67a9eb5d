''' <summary>
''' Copies one folder's files into another, with both paths built from the current user's registry
''' values EXEPATH and DOCPATH plus "Cust\". Load reads both values and hands them to the
''' overridable SetFolders, which fills copyfrom and copyto; a subclass can swap them to reverse the
''' direction. Load then shows both paths in Label1. OK copies the files and closes only on success.
''' </summary>
Public Class Dialog_exp
    Dim copyfrom As String
    Dim copyto As String
    Private Sub Dialog_exp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing value comes back as Nothing, and & turns it into an empty string, so the path
        ' becomes just "Cust\".
        Dim custpath As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "EXEPATH", Nothing) & "Cust\"
        Dim exports As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "DOCPATH", Nothing) & "Cust\"
        ' Runs before Label1 is built, because SetFolders is what fills copyfrom and copyto.
        SetFolders(custpath, exports)
        Label1.Text = Me.Text & vbCr & "from " & copyfrom & vbCr & "to " & copyto
    End Sub
    ''' <summary>
    ''' Export copies the Cust folder to the export folder; Dialog_imp overrides this to copy back.
    ''' </summary>
    Protected Overridable Sub SetFolders(ByVal custpath As String, ByVal exports As String)
        copyfrom = custpath
        copyto = exports
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If My.Computer.FileSystem.DirectoryExists(copyfrom) Then
            ' True overwrites files that have the same name. Files that exist only in the target
            ' are kept.
            My.Computer.FileSystem.CopyDirectory(copyfrom, copyto, True) 'replace older copies of the files
            MsgBox("The operation was completed successfully.")
            Me.Close()
        Else
            ' The dialog stays open, so the user can still press Cancel.
            MsgBox("The folder " & copyfrom & " could not be located.")
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
