Imports System.Threading
Imports Xunit

''' <summary>
''' The settings window: saving and cancelling, and its proxy list against microsocks
''' (a SOCKS5 proxy on 127.0.0.1) and a port where nothing listens.
''' </summary>
<Collection("MailServers")>
Public Class SettingsTests
    Private ReadOnly Servers As LocalMailServers

    Public Sub New(ByVal Servers As LocalMailServers)
        Me.Servers = Servers
        If Log Is Nothing Then Log = New common.MainLog()
        IO.Directory.CreateDirectory(common.GetAppDataPath())
        Settings1 = VerifyTests.TestSettings(Servers)
        Settings1.Proxies = New List(Of SettingsClass.ProxyClass)
    End Sub

    <Fact>
    Public Sub SavedSettings_AreReadBackAfterARestart_CancelKeepsThem()
        Using F As New FrmSettings
            F.Show()
            F.NumThreads.Value = 7
            F.HELO.Text = "helo.test"
            F.MAILFROM_Str.Text = "a@x.test" & vbCrLf & "b@x.test"
            F.chkCatchAll.Checked = True
            F.txtSMTP_Port.Text = "2525"
            F.txtBlackList.Text = "bad@" & vbCrLf & "worse@"
            F.btnOK.PerformClick()
        End Using
        Settings1 = Nothing
        LoadSettings()
        Assert.Equal(7, Settings1.NumThreads)
        Assert.Equal("helo.test", Settings1.HELO)
        Assert.Equal({"a@x.test", "b@x.test"}, Settings1.FromEmail_List)
        Assert.Equal({"bad@", "worse@"}, Settings1.BlackList_List)
        Assert.True(Settings1.Email_CatchAll)
        Assert.Equal("2525", Settings1.Email_MailBox_SMTP_Port)

        Using F As New FrmSettings
            F.Show()
            F.NumThreads.Value = 9
            F.Tabs.SelectedPage = F.TabsProxy
            Answer(Sub() F.btn_Add_Proxy_List.PerformClick(), Sub(D)
                                                                 DirectCast(D, ProxySettingsForm).txtProxyAdd.Text = "127.0.0.1:1"
                                                                 DirectCast(D, ProxySettingsForm).btnOK.PerformClick()
                                                             End Sub)
            Assert.Equal(1, Settings1.Proxies.Count)
            F.btnCancel.PerformClick()
        End Using
        Assert.Equal(7, Settings1.NumThreads)
        Assert.Empty(Settings1.Proxies)
    End Sub

    <Fact>
    Public Sub Proxies_AddCheckCountAndRemove()
        Dim ProxyPort As Integer = LocalMailServers.FreePort()
        Servers.StartServer("microsocks", "-i 127.0.0.1 -p " & ProxyPort, ProxyPort)
        Using F As New FrmSettings
            F.Show()
            F.Tabs.SelectedPage = F.TabsProxy
            Application.DoEvents()
            Answer(Sub() F.btn_Add_Proxy_Single.PerformClick(), Sub(Form)
                                                                   Dim D = DirectCast(Form, ProxyCredentialsForm)
                                                                   D.txtAddress.Text = "127.0.0.1"
                                                                   D.txtPort.Text = CStr(ProxyPort)
                                                                   D.cmbProxyType.SelectedIndex = SettingsClass.ProxyType.Socks5
                                                                   D.btnOK.PerformClick()
                                                               End Sub)
            Answer(Sub() F.btn_Add_Proxy_List.PerformClick(), Sub(Form)
                                                                 Dim D = DirectCast(Form, ProxySettingsForm)
                                                                 D.txtProxyAdd.Text = "127.0.0.1:" & LocalMailServers.FreePort() & vbCrLf & "127.0.0.1:" & LocalMailServers.FreePort()
                                                                 D.btnOK.PerformClick()
                                                             End Sub)
            Assert.Equal(3, F.LWProxy.Rows.Count)

            F.btnCheck.PerformClick()
            Dim Until As Date = Now.AddSeconds(30)
            Do While Now < Until AndAlso (Not F.btnCheck.Enabled OrElse Settings1.Proxies.Any(Function(m) m.Status = SettingsClass.ProxyStatus.Unknown))
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
            Assert.Equal(SettingsClass.ProxyStatus.OK, Settings1.Proxies(0).Status)
            Assert.NotEqual("", Settings1.Proxies(0).ReplyTime)
            Assert.Equal(SettingsClass.ProxyStatus.Bad, Settings1.Proxies(1).Status)
            Assert.Equal("Total 3. Online 1. Offline 2.", F.lblTotal.Text)

            F.btn_Check_Bad.PerformClick()
            F.btn_Remove_Checked.PerformClick()
            Assert.Equal(1, Settings1.Proxies.Count)
            Assert.Equal(SettingsClass.ProxyStatus.OK, Settings1.Proxies(0).Status)

            F.LWProxy.Rows(0).IsSelected = True
            F.btn_Remove_Selected.PerformClick()
            Assert.Empty(Settings1.Proxies)
            Assert.Equal(0, F.LWProxy.Rows.Count)
        End Using
    End Sub
End Class
