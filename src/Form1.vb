Public Class Form1
    Dim exepath As String
    Dim custpath As String
    Dim exports As String
    Dim extension As String = ".chart.startup"
    Dim tmppath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\"
    ''' <summary>
    ''' Failure flag shared by the copy routines and Btn_go_Click: once set, boxfull skips every
    ''' remaining TO box, and Btn_go_Click clears it again after showing no success message.
    ''' </summary>
    Dim DNE As Boolean = False
Public Sub cpysettings(ByVal box As String)
        ' The copy-all routine overwrites this shared field with each file's suffix, so it is
        ' reset here to copy only the main settings file.
        extension = ".chart.startup"
        If My.Computer.FileSystem.FileExists(custpath & Txt_from.Text & extension) Then
            ' CopyFile without the overwrite flag raises an error when the destination exists, so
            ' any copy left in the temp folder is deleted first.
            If My.Computer.FileSystem.FileExists(tmppath & Txt_from.Text & extension) Then
                My.Computer.FileSystem.DeleteFile(tmppath & Txt_from.Text & extension)
                My.Computer.FileSystem.CopyFile(custpath & Txt_from.Text & extension, tmppath & Txt_from.Text & extension) 'copy the FROM file to our temp location
            Else
                My.Computer.FileSystem.CopyFile(custpath & Txt_from.Text & extension, tmppath & Txt_from.Text & extension) 'copy the FROM file to our temp location
            End If
        Else
            MsgBox("The settings for user " & Txt_from.Text & " could not be located.  Verify you have entered the provider ID in the FROM box correctly.")
            DNE = True
            Exit Sub
        End If
        ' RenameFile takes only a new name, not a path, so the copy stays in the temp folder, now
        ' named after the TO ID.
        My.Computer.FileSystem.RenameFile(tmppath & Txt_from.Text & extension, box & extension) 'copy the RAM settings file name to new one
        ' MoveFile also refuses to overwrite, so the TO user's existing settings file is deleted
        ' first and then replaced by the renamed copy.
        If My.Computer.FileSystem.FileExists(custpath & box & extension) Then
            My.Computer.FileSystem.DeleteFile(custpath & box & extension)
            My.Computer.FileSystem.MoveFile(tmppath & box & extension, custpath & box & extension)
        Else
            My.Computer.FileSystem.MoveFile(tmppath & box & extension, custpath & box & extension)
        End If
    End Sub
    ''' <summary>
    ''' Copies every file named after the FROM ID, not just the main settings file, using the same
    ''' temp, rename and move steps as cpysettings.
    ''' </summary>
    Public Sub cpyall(ByVal box As String)

        Dim intfindchar As Integer
        extension = ".chart.startup"
        ' The main settings file must exist before any file is copied, so a wrong FROM ID copies
        ' nothing.
        If My.Computer.FileSystem.FileExists(custpath & Txt_from.Text & extension) Then
            ' The pattern matches every file in custpath named with the FROM ID plus a dot.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(custpath, FileIO.SearchOption.SearchTopLevelOnly, Txt_from.Text & ".*")
                ' Everything from the first dot in the found file's name onward becomes the suffix,
                ' e.g. DDS1.chart.startup gives .chart.startup.
                intfindchar = My.Computer.FileSystem.GetName(foundFile).IndexOf(".")
                extension = My.Computer.FileSystem.GetName(foundFile).Remove(0, intfindchar)
                If My.Computer.FileSystem.FileExists(custpath & Txt_from.Text & extension) Then
                    If My.Computer.FileSystem.FileExists(tmppath & Txt_from.Text & extension) Then
                        My.Computer.FileSystem.DeleteFile(tmppath & Txt_from.Text & extension)
                        My.Computer.FileSystem.CopyFile(custpath & Txt_from.Text & extension, tmppath & Txt_from.Text & extension) 'copy the FROM file to our temp location
                    Else
                        My.Computer.FileSystem.CopyFile(custpath & Txt_from.Text & extension, tmppath & Txt_from.Text & extension) 'copy the FROM file to our temp location
                    End If
                Else
                    MsgBox("The settings for user " & Txt_from.Text & " could not be located.  Verify you have entered the provider ID in the FROM box correctly.")
                    DNE = True
                    Exit Sub
                End If
                ' For example, FROM DDS1 and box DDS2 turn the temp copy DDS1.chart.startup into
                ' DDS2.chart.startup.
                My.Computer.FileSystem.RenameFile(tmppath & Txt_from.Text & extension, box & extension) 'copy the RAM settings file name to new one
                If My.Computer.FileSystem.FileExists(custpath & box & extension) Then
                    My.Computer.FileSystem.DeleteFile(custpath & box & extension)
                    My.Computer.FileSystem.MoveFile(tmppath & box & extension, custpath & box & extension)
                Else
                    My.Computer.FileSystem.MoveFile(tmppath & box & extension, custpath & box & extension)
                End If
            Next foundFile

        Else
            MsgBox("The settings for user " & Txt_from.Text & " could not be located.  Verify you have entered the provider ID in the FROM box correctly.")
            DNE = True
            Exit Sub
        End If
    End Sub
     Public Sub boxfull(ByVal box As String)
        ' VB treats a Nothing string as equal to an empty one, so blank TO boxes are skipped. A
        ' box equal to the FROM ID is skipped so a file is never copied onto itself. The radio
        ' button chooses between copying the main file and copying every matching file.
        If box <> Nothing And box <> Txt_from.Text And DNE = False And Rad_chart.Checked = True Then
            cpysettings(box)
        ElseIf box <> Nothing And box <> Txt_from.Text And DNE = False And Rad_chart.Checked = False Then
            cpyall(box)
        End If
    End Sub
    Public Sub Btn_go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_go.Click
        ' The five TO boxes run in order. After a failure in one box, the boxes after it are
        ' skipped, but copies already made stay in place.
        boxfull(Txt_to1.Text)
        boxfull(Txt_to2.Text)
        boxfull(Txt_to3.Text)
        boxfull(Txt_to4.Text)
        boxfull(Txt_to5.Text)
        If DNE = False Then
            MsgBox("The operation was completed successfully.")
        Else : DNE = False
            Exit Sub
        End If
    End Sub
    Private Sub Menu_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_exp.Click
        Dialog_exp.Show()
        Dialog_exp.Select()
    End Sub
    Private Sub Menu_imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_imp.Click
        Dialog_imp.Show()
        Dialog_imp.Select()
    End Sub
    Private Sub Menu_abt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_abt.Click
        MsgBox("Chart Settings Copier" & vbCr & "Version 2.5.0.1" & vbCr & "Copyright BRIVINO", MsgBoxStyle.Information, Nothing)
    End Sub

    Private Sub Chk_default_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_default.CheckedChanged
        ' The Indeterminate state matches neither branch and leaves the FROM box unchanged.
        If Chk_default.CheckState = CheckState.Checked Then
            Txt_from.ReadOnly = True
            Txt_from.Text = "Default"
        ElseIf Chk_default.CheckState = CheckState.Unchecked Then
            Txt_from.ReadOnly = False
            Txt_from.Text = Nothing
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both paths come from the current Windows user's registry key. GetValue returns the
        ' supplied default of Nothing when the value is missing.
        exepath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "EXEPATH", Nothing)
        exports = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dentrix Dental Systems, Inc.\Dentrix\General", "DOCPATH", Nothing)
        If exepath = Nothing Or exports = Nothing Then
            MsgBox("DENTRIX is missing important registry settings for this Windows user.  Please reinstall DENTRIX.")
            Me.Close()
        End If
        ' Plain concatenation, so this relies on the stored program path ending in a backslash.
        custpath = exepath & "Cust\"
    End Sub

End Class
