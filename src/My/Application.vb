Imports Microsoft.VisualBasic.ApplicationServices
Imports TSSFL.Utility

Namespace My

    ''' <summary>
    ''' The program's start: Main is the main form, and Startup prepares the module fields before
    ''' Main loads.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Main
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
            startPath = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
            UpgradeSettings()
            ' InitSettings gives created its first value, so an empty one means a first run.
            If My.Settings.created.Length < 1 Then InitSettings()
            If My.Settings.lang.Length < 1 Then My.Settings.lang = "en"
            xd.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
            xeL = xd("LANG_TEXT")
            ' The stored key is verified in the background; tBg shows the licence once it is done.
            Threading.Tasks.Task.Run(
                Sub()
                    If My.Settings.key.Length > 0 Then General.VerifyLicense(My.Settings.key, "D2FP", licCompany, licUser, licenseType, licensedPCs, licExpire)
                    verifiedKey = True
                End Sub)
        End Sub

    End Class

End Namespace
