Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

Public Class LicenceTests

    <Fact>
    Sub TheLicenceMenuBuysRetrievesAndRefusesEveryKey()
        Run(Sub()
                Click(Main.lLicense)
                Click(Main.tsmiLBuy)
                Assert.Equal({My.Settings.u_order}, Opened())
                ' The three answers are for the key prompt, the OK on the message and the prompt
                ' that follows. The refusal message comes between two prompts that show no text.
                Dim said As List(Of String) = Answering(Sub() Click(Main.tsmiLInput), "ABCD-EFGH-IJKL", DialogResult.OK, "")
                Assert.Equal({"", "The key is not valid.", ""}, said)
                ' A refused key leaves the licence type, the user and the saved key empty.
                Assert.Equal({"", "", ""}, {licenseType, licUser, My.Settings.key})
                Assert.Equal("Buy the full version", Main.lLicType.Text)
                Click(Main.tsmiLRetrieve)
                Assert.Equal({My.Settings.u_key}, Opened())
                Click(Main.lLicType)
                Assert.Equal({My.Settings.u_order}, Opened())
            End Sub)
    End Sub

    <Fact>
    Sub TheWebLinksOpenTheVariantOfTheCurrentLanguage()
        Run(Sub()
                ' opens clicks a target and uses Single to require that exactly one address was
                ' opened.
                Dim opens = Function(target As Object) As String
                                Click(target)
                                Return Opened().Single
                            End Function
                With My.Settings
                    Assert.Equal({ .u_home, .u_home, .u_home, .u_usage, .u_facebook, .u_twitter, .u_ytb},
                                 {opens(Main.lHome), opens(Main.lLogo), opens(Main.lEFN), opens(Main.lHelp), opens(Main.lFB), opens(Main.lTwitter), opens(Main.lVideo)})
                    Assert.Equal({ .u_updates, .u_support, .u_solution, .u_company, .u_translate, .u_recommend},
                                 {opens(Main.tsmiNew), opens(Main.tsmiSupport), opens(Main.tsmiAllDup), opens(Main.tsmiZALVINIA), opens(Main.tsmiHTrans), opens(Main.tsmiRecommend)})
                    ' Invoking OnHelpRequested stands in for F1, which opens the usage page.
                    GetType(Control).GetMethod("OnHelpRequested", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New HelpEventArgs(Point.Empty)})
                    Assert.Equal({ .u_usage}, Opened())
                    .lang = "de"
                    ' Under "de", only the links that have a _de setting change; the video link
                    ' stays u_ytb. Under "sc" the video link has its own address.
                    Assert.Equal({ .u_home_de, .u_support_de, .u_ytb}, {opens(Main.lHome), opens(Main.tsmiSupport), opens(Main.lVideo)})
                    .lang = "sc"
                    Assert.Equal({ .u_updates_sc, .u_video_sc}, {opens(Main.tsmiNew), opens(Main.lVideo)})
                    .lang = "en"
                End With
            End Sub)
    End Sub

    <Fact>
    Sub TheVersionCheckSaysWhetherANewVersionIsOut()
        Run(Sub()
                ' Listening on port 0 lets the system choose a free port, which is read back and
                ' released for HttpListener to use.
                Dim probe As New TcpListener(IPAddress.Loopback, 0)
                probe.Start()
                Dim port As Integer = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
                probe.Stop()
                Dim latest As String = "21.0"
                Dim server As New HttpListener
                server.Prefixes.Add("http://127.0.0.1:" & port & "/")
                server.Start()
                ' Every request is answered with the current value of latest, so changing it below
                ' changes what the next check reads.
                Threading.Tasks.Task.Run(Sub()
                                             Do While server.IsListening
                                                 Dim context As HttpListenerContext = server.GetContext()
                                                 Dim body() As Byte = Text.Encoding.ASCII.GetBytes(latest)
                                                 context.Response.OutputStream.Write(body, 0, body.Length)
                                                 context.Response.Close()
                                             Loop
                                         End Sub)
                Dim u_ver As String = My.Settings.u_ver
                My.Settings.u_ver = "http://127.0.0.1:" & port & "/latestver.txt"
                Assert.Equal({"You have the latest version."}, Answering(Sub() Click(Main.tsmiLatest), DialogResult.OK))
                ' With "22.0" the server reports a version above the v21.0 shown in About, so the
                ' check offers a download. Cancel declines it.
                latest = "22.0"
                Assert.Equal({"A new version is available. Download it now?"}, Answering(Sub() Click(Main.tsmiLatest), DialogResult.Cancel))
                ' Once the listener is stopped, the request fails and the connection message is
                ' shown.
                server.Stop()
                Assert.Equal({"Cannot connect to the server." & vbNewLine & vbNewLine & "Please check your Internet connection and proxy settings."},
                             Answering(Sub() Click(Main.tsmiLatest), DialogResult.OK))
                ' The saved URL is put back because the settings are shared between tests.
                My.Settings.u_ver = u_ver
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheNameVersionBuildCopyrightAndLicence()
        Run(Sub()
                Dim texts() As String = Nothing
                Answering(Sub() Click(Main.lAbout), New Action(Of Form)(Sub(f) texts = {About.lName.Text, About.lBuild.Text, About.lCopyright.Text, About.lLicenseType.Text}))
                Assert.Equal({"Duplicate File Finder Plus v21.0", "Build 087", "Copyright © 2004-" & Now.Year, "Free version"}, texts)
            End Sub)
    End Sub

End Class
