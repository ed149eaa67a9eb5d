''' <summary>
''' Exercises Form1 directly. The tests cover startup with and without the registry values, copying
''' one ID's settings files to the IDs typed into the target boxes, copying all settings, using the
''' Default file, and the About box. Host writes each file's content as "&lt;kind&gt; of
''' &lt;id&gt;", so every Read shows which ID a file came from. Each test calls Start first, because
''' Find and Click work through the shown form.
''' </summary>
Public Class MainWindowTests
    Inherits Host

    ''' <summary>
    ''' Targets fill the boxes by position, Txt_to1, Txt_to2 and so on. An empty string leaves its
    ''' box blank.
    ''' </summary>
    Sub Fill(from As String, ParamArray targets() As String)
        Find("Txt_from").Text = from
        For i = 0 To targets.Length - 1
            Find("Txt_to" & (i + 1)).Text = targets(i)
        Next
    End Sub

    <Fact>
    Sub StartsWithTheHostsRegistryValues()
        ' The built program runs under mono. If it is still running after five seconds, it did not
        ' quit at startup, and the test kills it.
        Using program = Process.Start("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe"))
            Assert.False(program.WaitForExit(5000))
            program.Kill()
        End Using
        Assert.Empty(Start())
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Sub StartWithoutRegistryValuesSaysSoAndCloses()
        ' Deleting the key removes both values, so Form1 is expected to show exactly one message
        ' and stay hidden.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(Key)
        Dim shown = Start()
        Assert.Single(shown)
        Assert.Contains("missing important registry settings", shown(0))
        Assert.False(Form.Visible)
    End Sub

    <Fact>
    Sub CopiesTheChartSettingsToEachFilledBox()
        Start()
        ' Here the second box is blank and is skipped. DDS1 also copies onto itself and keeps its
        ' content, and NEW1 gets a new file.
        Fill("DDS1", "DDS2", "", "DDS1", "NEW1")
        Assert.Equal({"The operation was completed successfully."}, Click("Btn_go"))
        Assert.Equal(".chart.startup of DDS1", Read(Cust, "DDS2.chart.startup"))
        Assert.Equal(".chart.startup of DDS1", Read(Cust, "NEW1.chart.startup"))
        ' By default only chart files are copied, so DDS2 keeps its own perio file and NEW1 gets
        ' none.
        Assert.Equal(".perio.startup of DDS2", Read(Cust, "DDS2.perio.startup"))
        Assert.False(File.Exists(Path.Combine(Cust, "NEW1.perio.startup")))
        Assert.Equal(".chart.startup of DDS1", Read(Cust, "DDS1.chart.startup"))
    End Sub

    <Fact>
    Sub CopiesAllSettings()
        Start()
        Find("Rad_all").Checked = True
        ' A subfolder holding a DDS1-named file must not stop the all-settings copy.
        Directory.CreateDirectory(Path.Combine(Cust, "old"))
        File.WriteAllText(Path.Combine(Cust, "old", "DDS1.old.layout"), "")
        Fill("DDS1", "DDS2", "NEW1")
        Assert.Equal({"The operation was completed successfully."}, Click("Btn_go"))
        Assert.Equal(".perio.startup of DDS1", Read(Cust, "DDS2.perio.startup"))
        Assert.Equal(".chart.startup of DDS1", Read(Cust, "NEW1.chart.startup"))
    End Sub

    <Fact>
    Sub MissingFromSettingsAreReportedOncePerClick()
        Start()
        ' DDS9 has no files. Each click gives one message, not one per target, and no target is
        ' written.
        Fill("DDS9", "DDS2", "NEW1")
        Dim shown = Click("Btn_go")
        Assert.Single(shown)
        Assert.Contains("could not be located", shown(0))
        Find("Rad_all").Checked = True
        Assert.Single(Click("Btn_go"))
        Assert.Equal(".chart.startup of DDS2", Read(Cust, "DDS2.chart.startup"))
        Assert.False(File.Exists(Path.Combine(Cust, "NEW1.chart.startup")))
    End Sub

    <Fact>
    Sub CopiesFromTheDefaultFile()
        Start()
        ' Checking the box puts "Default" into Txt_from and locks it. Unchecking it clears and
        ' unlocks the box.
        Find("Chk_default").Checked = True
        Assert.Equal("Default", Find("Txt_from").Text)
        Assert.True(Find("Txt_from").ReadOnly)
        Find("Txt_to1").Text = "DDS2"
        Assert.Equal({"The operation was completed successfully."}, Click("Btn_go"))
        Assert.Equal(".chart.startup of Default", Read(Cust, "DDS2.chart.startup"))
        Find("Chk_default").Checked = False
        Assert.Equal("", Find("Txt_from").Text)
        Assert.False(Find("Txt_from").ReadOnly)
    End Sub

    <Fact>
    Sub AboutShowsTheVersion()
        Start()
        Dim shown = Click("Menu_abt")
        Assert.Single(shown)
        Assert.Contains("Version 2.5.0.1", shown(0))
    End Sub
End Class
