Namespace My

    ''' <summary>
    ''' The start: SplashForm shows while the log and the settings are made, then Main opens;
    ''' the program ends when Main closes.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThrough()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global._Extractor_.Main
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = New Global._Extractor_.SplashForm
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            _mainLog = New common.MainLog("log-extractor.txt")
            _mainLog.Write("Start")
            Settings = New ExtractorSettingsClass
            _settings = Settings
        End Sub

    End Class

End Namespace
