Public Class Dialog_imp
    Protected Overrides Sub SetFolders(ByVal custpath As String, ByVal exports As String)
        MyBase.SetFolders(exports, custpath) 'import copies the export folder back into Cust
    End Sub
End Class
