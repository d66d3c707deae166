Imports System.Threading
Imports common
Imports KellermanSoftware.NetEmailValidation

Partial Public Class FrmMain

    ''' <summary>
    ''' Set by Stop: an address scan (import, paste) ends when it is True, and EndVerify then reports
    ''' "Stopped". The verifier itself is ended through _tokenSource.
    ''' </summary>
    Friend StopButtonPressed As Boolean

    Private Sub menuStart_FastMode_Click(sender As Object, e As EventArgs) Handles menuStart_FastMode.Click, m_Start_FastMode.Click
        StartVerify(VerifierMode.FastMode)
    End Sub

    Private Sub menuStart_withDirectConnection_Click(sender As Object, e As EventArgs) Handles menuStart_withDirectConnection.Click, m_Start_DirectConnection.Click
        StartVerify(VerifierMode.Full_DirectConnection)
    End Sub

    Private Sub menuStart_withScripts_Click(sender As Object, e As EventArgs) Handles menuStart_withScripts.Click, m_Start_WithScripts.Click
        ' Script mode needs at least one script whose test passed; else the script tab opens.
        If GetScript() Is Nothing Then
            ShowSettings(True)
            If GetScript() Is Nothing Then Exit Sub
        End If
        StartVerify(VerifierMode.Full_WithScripts)
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click, m_Stop.Click
        StopButtonPressed = True
        If _tokenSource IsNot Nothing Then _tokenSource.Cancel()
        btnStop.Enabled = False
        m_Stop.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs DoVerifier on a background thread over the items still NotChecked.
    ''' </summary>
    Private Sub StartVerify(ByVal Mode As VerifierMode)
        If IsRunning OrElse ValidatorData Is Nothing Then Exit Sub
        If ValidatorData.Items.Find(Function(m) m.Status = VerifierEnum.NotChecked) Is Nothing Then Exit Sub

        Settings1.VerifierMode = Mode
        Settings1.ValidationStartTime = Now
        VerifierThreads = New List(Of VerifierThreadsClass)
        StopButtonPressed = False
        _tokenSource = New CancellationTokenSource
        IsRunning = True

        SetVerifyButtons(True)
        lblStatus.Text = GetText("Verifying", -1)
        tmrRefreshProgress.Start()

        Dim T As New Thread(AddressOf DoVerifier)
        T.IsBackground = True
        T.Start()
    End Sub

    Private Sub SetVerifyButtons(ByVal Running As Boolean)
        btnStart2.Enabled = Not Running
        m_Start_FastMode.Enabled = Not Running
        m_Start_DirectConnection.Enabled = Not Running
        m_Start_WithScripts.Enabled = Not Running
        btnStop.Enabled = Running
        m_Stop.Enabled = Running
    End Sub

    ''' <summary>
    ''' Called by DoVerifier on its thread when the run is over or stopped.
    ''' </summary>
    Private Sub EndVerify()
        IsRunning = False
        If Not Me.IsHandleCreated Then Exit Sub
        Me.Invoke(Sub()
                      tmrRefreshProgress.Stop()
                      SetVerifyButtons(False)
                      lblStatus.Text = If(StopButtonPressed, GetText("Stopped", -1), GetText("Done", -1))
                      ' The import reads the same flag: left set, it would end the next import at once.
                      StopButtonPressed = False
                      RefreshVerifierData()
                  End Sub)
    End Sub

    ''' <summary>
    ''' The settings onto a new validator. The mailbox (SMTP) check runs only in the direct mode:
    ''' the quick mode stops after syntax and MX, the script mode asks the script instead.
    ''' </summary>
    Private Sub PrepareValidator1(ByVal Validator1 As EmailValidation)
        Validator1.Timeout = If(Settings1.Timeout > 0, Settings1.Timeout, 30)
        Validator1.Retries = If(Settings1.NumTry > 0, Settings1.NumTry, 1)
        Validator1.HeloName = If(Settings1.HELO, "")
        Validator1.SmtpPort = If(Val(Settings1.Email_MailBox_SMTP_Port) > 0, CInt(Val(Settings1.Email_MailBox_SMTP_Port)), 25)
        Validator1.CheckSyntax = Settings1.Email_Syntax
        Validator1.CheckMX = Settings1.Email_MX
        Validator1.CheckMailbox = Settings1.VerifierMode = VerifierMode.Full_DirectConnection AndAlso Settings1.Email_MailBox
        Validator1.CheckCatchAll = Validator1.CheckMailbox AndAlso Settings1.Email_CatchAll
        ' "Use proxy": each check goes through one of the proxies whose test passed, taken at random.
        If Settings1.ProxyEnabled AndAlso Settings1.Proxies IsNot Nothing Then
            Dim Working As List(Of SettingsClass.ProxyClass)
            SyncLock Settings1.Proxies
                Working = Settings1.Proxies.Where(Function(m) m.Status = SettingsClass.ProxyStatus.OK).ToList()
            End SyncLock
            If Working.Count > 0 Then
                Dim P = Working(New Random().Next(Working.Count))
                Validator1.ProxyHost = P.Address
                Validator1.ProxyPort = CInt(Val(P.Port))
                Validator1.ProxyType = CType(P.Type, KellermanSoftware.NetEmailValidation.ProxyType)
                Validator1.ProxyUser = P.Login & ""
                Validator1.ProxyPassword = P.Password & ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the validator library's name out of a message shown to the user.
    ''' </summary>
    Friend Function ReplaceKellermanTexts(ByVal Text As String) As String
        If Text Is Nothing Then Return ""
        Return Text.Replace("KellermanSoftware.NetEmailValidation.", "").Replace("KellermanSoftware", "").Replace("Kellerman", "")
    End Function

    ''' <summary>
    ''' Repaints the row of the item with this ID once its status and log are set. An address
    ''' that was still being checked when Stop ended the run also brings the counters up to date.
    ''' </summary>
    Private Sub RefreshVerifierRow(ByVal ID As String)
        For Each row In LW1.Rows
            Dim itm = TryCast(row.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem)
            If itm IsNot Nothing AndAlso itm.ID = ID Then
                row.InvalidateRow()
                Exit For
            End If
        Next
        If Not IsRunning Then
            RefreshVerifierDataStats()
            RefreshLiveThreads()
        End If
    End Sub

    Private Sub btnPort25_Click(sender As Object, e As EventArgs) Handles btnPort25.Click
        Using F As New frmPort
            F.ShowDialog(Me)
        End Using
    End Sub

End Class
