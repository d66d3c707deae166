Imports System.Threading
Imports Xunit

''' <summary>
''' Verification through FrmMain's engine (its Start and Stop items) against the DNS and SMTP
''' servers of LocalMailServers, and the port check of frmPort.
''' </summary>
<Collection("MailServers")>
Public Class VerifyTests
    Private ReadOnly Servers As LocalMailServers

    Public Sub New(ByVal Servers As LocalMailServers)
        Me.Servers = Servers
    End Sub

    Friend Shared Function TestSettings(ByVal Servers As LocalMailServers) As SettingsClass
        Return New SettingsClass With {
            .NumThreads = 3, .NumTry = 1, .Timeout = 5, .HELO = "tester.test",
            .FromEmail_List = New List(Of String) From {"sender@good.test"},
            .Email_Syntax = True, .Email_MX = True, .Email_MailBox = True,
            .Email_MailBox_SMTP_Port = CStr(Servers.SmtpPort),
            .Email_Temporary = True, .TemporaryList_List = New List(Of String) From {"@tempmail.test"},
            .Email_BlackList = True, .BlackList_List = New List(Of String) From {"abuse@"},
            .ScriptThreadsNum = 1}
    End Function

    ''' <summary>The program started (Program.StartMain) with the test settings (changed by Change) and a list of Emails.</summary>
    Friend Shared Function NewMain(ByVal Servers As LocalMailServers, ByVal Change As Action(Of SettingsClass), ParamArray Emails As String()) As FrmMain
        Dim F = StartMain()
        F.btnNew.PerformClick()
        Settings1 = TestSettings(Servers)
        If Change IsNot Nothing Then Change(Settings1)
        For Each E In Emails
            ValidatorData.Items.Add(NewItem(E))
        Next
        Return F
    End Function

    ''' <summary>Pumps messages until the run is over; False when it is still running after Seconds.</summary>
    Friend Shared Function WaitRunEnd(ByVal F As FrmMain, ByVal Seconds As Integer) As Boolean
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do While Now < Until
            Application.DoEvents()
            If Not IsRunning AndAlso F.btnStop.Enabled = False Then Return True
            Thread.Sleep(20)
        Loop
        Return False
    End Function

    Friend Shared Function StatusOf(ByVal Email As String) As VerifierEnum
        Return ValidatorData.Items.Find(Function(m) m.Email = Email).Status
    End Function

    Friend Shared Function LogOf(ByVal Email As String) As String
        Return ValidatorData.Items.Find(Function(m) m.Email = Email).Log
    End Function

    <Fact>
    Public Sub FullDirect_GivesEachAddressItsStatus()
        Dim F = NewMain(Servers, Nothing, "ok.user@good.test", "nobody@good.test", "someone@nomx.test", "bad@@syntax", "x@tempmail.test", "abuse@good.test")
        Try
            F.menuStart_withDirectConnection.PerformClick()
            Assert.True(WaitRunEnd(F, 60))
            Assert.Equal(VerifierEnum.Valid, StatusOf("ok.user@good.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("nobody@good.test"))
            Assert.Contains("550", LogOf("nobody@good.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("someone@nomx.test"))
            Assert.Contains("FAILED MX CHECK", LogOf("someone@nomx.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("bad@@syntax"))
            Assert.Equal(VerifierEnum.Temp, StatusOf("x@tempmail.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("abuse@good.test"))
            Assert.Contains("Blacklist", LogOf("abuse@good.test"))
            Assert.Equal("Verified: 6 / 6", F.lblProgress.Text)
            Assert.Equal("Valid: 1", F.lblValid.Text)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub QuickMode_AsksNoMailbox_CatchAllDomain_IsNotSure()
        Dim F = NewMain(Servers, Nothing, "nobody@good.test", "someone@nomx.test")
        Try
            F.m_Start_FastMode.PerformClick()
            Assert.True(WaitRunEnd(F, 30))
            Assert.Equal(VerifierEnum.Valid, StatusOf("nobody@good.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("someone@nomx.test"))
        Finally
            F.Close()
        End Try
        F = NewMain(Servers, Sub(S) S.Email_CatchAll = True, "ok@catchall.test", "ok@good.test")
        Try
            F.m_Start_DirectConnection.PerformClick()
            Assert.True(WaitRunEnd(F, 30))
            Assert.Equal(VerifierEnum.NotSure, StatusOf("ok@catchall.test"))
            Assert.Equal(VerifierEnum.Valid, StatusOf("ok@good.test"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UseProxy_ChecksGoThroughAWorkingProxy()
        Dim ProxyPort As Integer = LocalMailServers.FreePort()
        Servers.StartServer("microsocks", "-i 127.0.0.1 -p " & ProxyPort, ProxyPort)
        Dim F = NewMain(Servers, Sub(S)
                                     S.ProxyEnabled = True
                                     S.Proxies = New List(Of SettingsClass.ProxyClass) From {
                                         New SettingsClass.ProxyClass With {.Address = "127.0.0.1", .Port = CStr(LocalMailServers.FreePort()), .Type = SettingsClass.ProxyType.Socks5, .Status = SettingsClass.ProxyStatus.Bad},
                                         New SettingsClass.ProxyClass With {.Address = "127.0.0.1", .Port = CStr(ProxyPort), .Type = SettingsClass.ProxyType.Socks5, .Status = SettingsClass.ProxyStatus.OK}}
                                 End Sub, "ok.user@good.test", "nobody@good.test")
        Try
            F.m_Start_DirectConnection.PerformClick()
            Assert.True(WaitRunEnd(F, 30))
            Assert.Equal(VerifierEnum.Valid, StatusOf("ok.user@good.test"))
            Assert.Contains("Pass : Proxy 127.0.0.1:" & ProxyPort, LogOf("ok.user@good.test"))
            Assert.Equal(VerifierEnum.Invalid, StatusOf("nobody@good.test"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stop_EndsTheRunAndLeavesTheRestNotChecked()
        Dim F = NewMain(Servers, Sub(S) S.NumThreads = 1, "slow1@good.test", "slow2@good.test", "slow3@good.test", "slow4@good.test", "slow5@good.test")
        Try
            F.menuStart_withDirectConnection.PerformClick()
            Assert.True(F.btnStop.Enabled)
            Dim Until As Date = Now.AddSeconds(10)
            Do While VerifierThreads.Count = 0 AndAlso Now < Until
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
            F.m_Stop.PerformClick()
            Assert.True(WaitRunEnd(F, 20))
            Assert.True(F.btnStart2.Enabled)
            Assert.False(F.StopButtonPressed)
            Assert.True(ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.NotChecked).Count >= 3)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PortCheck_OpenAndClosed()
        Settings1 = TestSettings(Servers)
        Using P As New frmPort()
            P.Show()
            Application.DoEvents()
            Assert.Equal(Drawing.Color.Green, P.lblStatus.ForeColor)
        End Using
        Settings1.Email_MailBox_SMTP_Port = CStr(LocalMailServers.FreePort())
        Using P As New frmPort()
            P.Show()
            Application.DoEvents()
            Assert.Equal(Drawing.Color.Red, P.lblStatus.ForeColor)
        End Using
    End Sub
End Class
