''' <summary>
''' Checks the program's first-run state once UI.Run has started it on the shared UI thread: English
''' texts, the blue theme colour, the default search scope and the licence label. It then checks
''' that the built App.exe's size in kilobytes matches tsmiVFS's figure within three.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartOpensMainInEnglishWithTheBlueThemeTheDefaultScopeAndTheLicenceLabel()
        Run(Sub()
                ' Pumps messages for up to ten seconds until the licence label shows, before any
                ' assertion reads the form.
                Pump(Function() Main.lLicType.Visible)
                Assert.Equal("Find now", Main.lFind.Text)
                Assert.Equal("Check for a new version", Main.tsmiLatest.Text)
                Assert.Equal(Color.FromArgb(93, 107, 153).ToArgb, Main.BackColor.ToArgb)
                Assert.True(Main.rbExcept.Checked AndAlso Main.cbSystem.Checked AndAlso Main.cbCD.Checked AndAlso Main.cbNetwork.Checked)
                Assert.Equal({True, True, True, True, False, False, False}, {Main.cbSG, Main.cbSH, Main.cbSL, Main.cbSM, Main.cbSS, Main.cbST, Main.cbSE}.Select(Function(c) c.Checked))
                Assert.Equal("Buy the full version", Main.lLicType.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TheBuiltAppExeWeighsWhatTsmiVFSSaysSoThatTDSLetsItRun()
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(StartTests).Assembly.Location), "..", "..", "..", "src", "bin", "Release", "App.exe")
        ' Length/1024 is rounded by CInt, so a 512,000-byte exe gives 500 and tsmiVFS must read
        ' 497 to 503.
        Run(Sub() Assert.InRange(CInt(New FileInfo(exe).Length / 1024) - CInt(Main.tsmiVFS.Text), -3, 3))
    End Sub

End Class
