''' <summary>
''' Drives the export and import dialogs through Form1's menu items and checks the files in the
''' fixture's Cust and Exported folders. Export copies the install's Cust folder into the documents
''' folder. Import merges the exported files back into Cust. When nothing has been exported, import
''' reports the missing folder and stays open.
''' </summary>
Public Class CustDialogTests
    Inherits Host

    ' Opens the dialog through its menu item and returns it.
    Function Open(item As String, name As String) As Form
        Start()
        Click(item)
        ' Single fails unless exactly one open form has this name.
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.Name = name)
    End Function

    Function Press(dialog As Form, button As String) As List(Of String)
        ' Find searches nested controls too. The click runs inside Answer, so any message box that
        ' OK raises is closed and its text is returned.
        Return Answer(AddressOf CType(dialog.Controls.Find(button, True)(0), Button).PerformClick)
    End Function

    <Fact>
    Sub ExportCopiesCustToTheDocumentsFolder()
        Dim dialog = Open("Menu_exp", "Dialog_exp")
        Assert.Equal({"The operation was completed successfully."}, Press(dialog, "OK_Button"))
        Assert.Equal(".perio.startup of DDS2", Read(Exported, "DDS2.perio.startup"))
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Sub ImportBringsTheExportedFilesBack()
        ' Host creates only the documents folder, so this test creates the Cust folder under it.
        Directory.CreateDirectory(Exported)
        File.WriteAllText(Path.Combine(Exported, "DDS1.chart.startup"), "exported")
        File.WriteAllText(Path.Combine(Exported, "NEW1.chart.startup"), "exported")
        Dim dialog = Open("Menu_imp", "Dialog_imp")
        Assert.Equal({"The operation was completed successfully."}, Press(dialog, "OK_Button"))
        Assert.Equal("exported", Read(Cust, "DDS1.chart.startup"))
        Assert.Equal("exported", Read(Cust, "NEW1.chart.startup"))
        ' Files that exist only in Cust are left untouched by the import.
        Assert.Equal(".chart.startup of DDS2", Read(Cust, "DDS2.chart.startup"))
    End Sub

    <Fact>
    Sub ImportWithNothingExportedSaysSoAndCancelCloses()
        Dim dialog = Open("Menu_imp", "Dialog_imp")
        Dim shown = Press(dialog, "OK_Button")
        Assert.Single(shown)
        Assert.Contains("could not be located", shown(0))
        ' A failed import must not create the source folder.
        Assert.False(Directory.Exists(Exported))
        Assert.True(dialog.Visible)
        ' Cancel shows no message box, so the returned list is empty.
        Assert.Empty(Press(dialog, "Cancel_Button"))
        Assert.True(dialog.IsDisposed)
    End Sub
End Class
