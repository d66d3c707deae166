Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Verifier.FrmMain
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            StartProgram()
        End Sub

        ''' <summary>
        ''' What the program does before its main window: the log, the exception handlers, the
        ''' settings (written with their defaults on the first run) and the language.
        ''' </summary>
        Friend Shared Sub StartProgram()
            MainModule.Log = New common.MainLog("log-verifier.txt")
            AddHandler Global.System.Windows.Forms.Application.ThreadException, AddressOf MyThreadExceptionHandler
            AddHandler Global.System.AppDomain.CurrentDomain.UnhandledException, AddressOf MyUnhandledExceptionHandler
            IO.Directory.CreateDirectory(common.GetAppDataPath())
            LoadSettings()
            common.LoadLanguage()
        End Sub

    End Class
End Namespace
