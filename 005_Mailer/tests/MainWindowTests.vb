Imports Xunit
Imports _Mailer_

''' <summary>
''' The program's start (Start, then FrmMain as Main shows it) on a fresh settings folder.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsSampleListAndMessageAndEachPageOpens()
        DataLayerTests.ClearSettings()
        ' Handed over by another part: the login alone, the password in the environment.
        Environment.SetEnvironmentVariable("ZALVENO_PASSWORD", "secret")
        _MainModule.Start({"user@example.com"})
        Assert.Equal("secret", _Settings.Settings1.Password)
        _MainModule.Start({"user@example.com:secret"})
        Assert.Equal("user@example.com", _Settings.Settings1.Login)
        Assert.Contains("/unsubscribe/", _Settings.Settings1.UnsubscribeURL)

        Using f As New FrmMain
            f.Show()
            Windows.Forms.Application.DoEvents()
            Assert.Same(f, _MainModule.frmMainInstance)
            Assert.Equal("Example Email", f.cmbMessageList.SelectedItem.Text)
            Assert.Equal("Example Email", f.txtSubject.Text)
            Assert.Contains("%Name%", f.HTMLEdit.DocumentHTML)
            Assert.Equal("Test Email List", f.cmbList2.SelectedItem.Text)
            Assert.Equal(5, f.LWList.Rows.Count)
            Assert.Same(f.menuLWList, f.LWList.ContextMenuStrip)
            Assert.Equal("Example SMTP settings", f.cmbSMTPServers2.SelectedItem.Text)
            Assert.Equal("mail.mydomain.com", f.txtSMTPServer.Text)

            f.MainTab.SelectedPage = f.startMailing
            Assert.Equal("Example Email", f.cmbSendingMessage.SelectedItem.Text)
            Assert.Equal("Test Email List", f.cmbSendingEmailList.SelectedItem.Text)
            Assert.Equal("5 / 5", f.lblEmailListInfo.Text)
            Assert.Equal("John Doe <john.doe@mydomain.com>", f.lblSendingFrom.Text)

            f.MainTab.SelectedPage = f.pageScheduler
            Assert.Same(_Settings.Settings1.Scheduler, f.LWScheduler.DataSource)
            f.MainTab.SelectedPage = f.pageReports
            Assert.NotNull(f.LWReports.DataSource)
            f.MainTab.SelectedPage = f.pageProgramSettings
            Assert.Contains("user@example.com", f.lblAccount.Text)
            f.MainTab.SelectedPage = f.pageEmailList
            f.MainTab.SelectedPage = f.pageSettings
            f.MainTab.SelectedPage = f.pageCreateEmail
            f.Close()
        End Using
    End Sub

End Class
