Imports System.IO
Imports Xunit
Imports _Mailer_

''' <summary>
''' Bounce processing (frmProcessBounces, _Other.DoProcessBounces) against a private dovecot on
''' 127.0.0.1 whose INBOX holds imap/mail/*.eml: a hard bounce (test1), a soft bounce (test2), an
''' out-of-office reply (test3) and an unsubscribe request (test4) to the sample list's contacts.
''' </summary>
Public Class BounceTests

    ''' <summary>A dovecot of its own for each test, stopped on Dispose.</summary>
    Private Class ImapServer
        Implements IDisposable
        Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "mailer-imap-" & Guid.NewGuid().ToString("N"))
        Public ReadOnly Port As Integer

        Public Sub New()
            Port = DataLayerTests.FreePort()
            Dim script = Path.Combine(DataLayerTests.TestFolder, "imap", "start-dovecot.sh")
            Using p = Process.Start(New ProcessStartInfo("bash", """" & script & """ """ & Dir & """ " & Port) With {.UseShellExecute = False, .RedirectStandardError = True})
                Dim err = p.StandardError.ReadToEnd()
                Assert.True(p.WaitForExit(20000) AndAlso p.ExitCode = 0, "dovecot did not start: " & err)
            End Using
        End Sub

        ''' <summary>The messages' maildir flags (S seen, T deleted), one string per message.</summary>
        Public Function Flags() As String()
            Dim box = Path.Combine(Dir, "mail", "bounces")
            Return Directory.GetFiles(Path.Combine(box, "new")).Concat(Directory.GetFiles(Path.Combine(box, "cur"))).
                Select(Function(n) If(n.Contains(":2,"), n.Substring(n.IndexOf(":2,") + 3), "")).ToArray()
        End Function

        ''' <summary>Sends a signal to every process of this dovecot (its own process group).</summary>
        Public Sub Signal(name As String)
            Dim pid = Path.Combine(Dir, "run", "master.pid")
            If File.Exists(pid) Then Process.Start("kill", "-" & name & " -- -" & File.ReadAllText(pid).Trim()).WaitForExit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Signal("KILL")
        End Sub
    End Class

    Private Shared Function Subscribed(email As String) As Boolean
        Return _SQL.LoadEmailList(CurrentEmailListID, False).Items.Single(Function(c) c.Email = email).IsSubscribed
    End Function

    ''' <summary>Points the shown profile at the server, as a user types it in.</summary>
    Private Shared Sub PointAt(f As frmProcessBounces, server As ImapServer, password As String)
        f.chkSSL.Checked = False
        f.chkTLS.Checked = False
        f.txtPOP3.Text = "127.0.0.1"
        f.txtPort.Text = server.Port.ToString()
        f.txtLogin.Text = "bounces"
        f.txtPassword.Text = password
    End Sub

    ''' <summary>The first run's bounce profile pointed at the server, as the timer reads it from the settings.</summary>
    Private Shared Function SavedProfileAt(server As ImapServer, password As String) As SettingsClass.BounceProfileClass
        Dim p = _Settings.Settings1.BounceProfiles(0)
        p.Server = "127.0.0.1"
        p.Port = server.Port
        p.SSL = False
        p.Login = "bounces"
        p.Password = password
        Return p
    End Function

    ''' <summary>Opens frmProcessBounces on its own, on a first run's settings and the sample list.</summary>
    Private Shared Function OpenForm(server As ImapServer, password As String) As frmProcessBounces
        DataLayerTests.FreshStart()
        CurrentEmailListID = CInt(_Settings.Settings1.LastEmailListID)
        Dim f As New frmProcessBounces
        f.Show()
        PointAt(f, server, password)
        Return f
    End Function

    ''' <summary>
    ''' Clicks a main-window button; the bounce window it opens (the program's frmProcessBouncesInstance)
    ''' gets work done in it and is closed.
    ''' </summary>
    Private Shared Sub InBounceWindow(click As Action, work As Action(Of frmProcessBounces))
        Using d = New Dialogs(90).Answer(Of frmProcessBounces)(Sub(f)
                                                                   Assert.Same(frmProcessBouncesInstance, f)
                                                                   work(f)
                                                                   f.Close()
                                                               End Sub)
            click()
            Assert.True(d.Done)
        End Using
    End Sub

    Private Shared Sub WaitForEnd(f As frmProcessBounces)
        Dim until = Now.AddSeconds(60)
        Do
            Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until f.btnStart.Enabled OrElse Now > until
        Assert.True(f.btnStart.Enabled, "the run did not end: " & f.txtLog.Text)
    End Sub

    Private Shared Function LogLine(sign As String, email As String, type As SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum) As String
        Return sign & email & ", Type: " & _Other.GetBounceName(type) & " (" & CInt(type) & ")"
    End Function

    <Fact>
    Public Sub MainWindowButtonsOpenTheBounceWindowWhoseStartProcessesTheMailbox()
        Using server As New ImapServer()
            DataLayerTests.ClearSettings()
            _MainModule.Start({})
            ' The timer's automatic run has its own test.
            _Settings.Settings1.SyncBouncesDelay = 0
            ' A mailing sent to test1 (it hard-bounces) and test3 (it answers out of office).
            Dim report As New SettingsClass.ReportClass With {.ID = Guid.NewGuid().ToString(), .StartDateTime = Now}
            _Settings.Settings1.Reports.Add(report)
            For Each c In _SQL.LoadEmailList(CInt(_Settings.Settings1.LastEmailListID), False).Items.Where(Function(m) m.Email = "test1@testzalveno.com" OrElse m.Email = "test3@testzalveno.com")
                _SQL.AddMailingInfoToEmail(report.ID, c.ID, _Settings.Settings1.LastMessageID, "Example Email", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now, "")
            Next
            Using main As New FrmMain
                main.Show()
                Dim log As String = ""
                ' The first run's profile acts on hard bounces and unsubscribe requests by unsubscribing.
                InBounceWindow(Sub() main.btnProcessBounces.PerformClick(),
                    Sub(f)
                        PointAt(f, server, "secret")
                        f.btnStart.PerformClick()
                        WaitForEnd(f)
                        log = f.txtLog.Text
                    End Sub)
                Assert.Contains(LogLine("[+]", "test1@testzalveno.com", SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Hard), log)
                Assert.Contains(LogLine("[-]", "test2@testzalveno.com", SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Soft), log)
                Assert.Contains(LogLine("[-]", "test3@testzalveno.com", SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AutoReply_OutOfOffice), log)
                Assert.Contains(LogLine("[+]", "test4@testzalveno.com", SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Unsubscribe), log)

                Assert.False(Subscribed("test1@testzalveno.com"))
                Assert.True(Subscribed("test2@testzalveno.com"))
                Assert.True(Subscribed("test3@testzalveno.com"))
                Assert.False(Subscribed("test4@testzalveno.com"))
                Assert.Equal(4, _Settings.Settings1.BounceEmailsCache.Count)
                ' Each new bounce is read and marked deleted on the server.
                Assert.Equal({"ST", "ST", "ST", "ST"}, server.Flags())
                ' The contacts page shows the change.
                Dim shown = CType(main.LWList.DataSource, List(Of EmailListClass.EmailListItem))
                Assert.False(shown.Single(Function(c) c.Email = "test1@testzalveno.com").IsSubscribed)

                main.MainTab.SelectedPage = main.pageSettings
                InBounceWindow(Sub() main.btnProcessBounces2.PerformClick(), Sub(f) Assert.Equal("127.0.0.1", f.txtPOP3.Text))
                InBounceWindow(Sub() main.btnProcessBouncesReport.PerformClick(), Sub(f) Assert.Equal("127.0.0.1", f.txtPOP3.Text))
                ' The reports page then counts the mailing's hard bounce and its bounce info.
                Assert.Equal(1, report.BounceFailedNum)
                Assert.Equal(1, report.BounceInfoNum)
                main.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TimerRunsTheAutomaticProfiles()
        Using server As New ImapServer()
            DataLayerTests.ClearSettings()
            _MainModule.Start({})
            SavedProfileAt(server, "secret")
            _Settings.Settings1.SyncBouncesDelay = 1
            Using main As New FrmMain
                main.Show()
                Dialogs.WaitUntil(Function() Not Subscribed("test1@testzalveno.com"))
                Assert.True(Subscribed("test2@testzalveno.com"))
                Assert.False(Subscribed("test4@testzalveno.com"))
                main.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheRunBeforeTheMessagesAreActedOn()
        Using server As New ImapServer()
            Dim f = OpenForm(server, "secret")
            Try
                ' The server is held so that the run waits for it until Stop has been clicked.
                server.Signal("STOP")
                f.btnStart.PerformClick()
                f.btnStop.PerformClick()
                server.Signal("CONT")
                WaitForEnd(f)
                Assert.DoesNotContain("[+]", f.txtLog.Text)
                Assert.True(Subscribed("test1@testzalveno.com"))
                Assert.Empty(_Settings.Settings1.BounceEmailsCache)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RemoveAllFlagsTheBounceOfAnAddressAlreadyInTheCache()
        Using server As New ImapServer()
            DataLayerTests.FreshStart()
            CurrentEmailListID = CInt(_Settings.Settings1.LastEmailListID)
            Dim p = SavedProfileAt(server, "secret")
            p.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveAllBounceEmails
            _Settings.Settings1.BounceEmailsCache.Add(New SettingsClass.BounceEmailsCacheClass With {.Email = "test2@testzalveno.com"})
            _Other.DoProcessBounces(p, True)
            Assert.Equal({"ST", "ST", "ST", "ST"}, server.Flags())
        End Using
    End Sub

    <Fact>
    Public Sub RefusedDeleteFlagEndsTheReadingButAppliesWhatWasGathered()
        Using server As New ImapServer()
            Dim f = OpenForm(server, "secret")
            Try
                ' The server goes as the first message (test4's unsubscribe request) is taken up,
                ' so its \Deleted flag fails. The run is on the form's thread, which logs at once.
                AddHandler f.txtLog.TextChanged, Sub() If f.txtLog.Text.StartsWith(common.Translations.GetText("ProcessingEmail") & " 1/") Then server.Signal("KILL")
                _Other.DoProcessBounces(SavedProfileAt(server, "secret"))
                Assert.Contains("[!] SetMailFlag", f.txtLog.Text)
                Assert.False(Subscribed("test4@testzalveno.com"))
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TimerRunWithAWrongPasswordLogsTheErrorText()
        Using server As New ImapServer()
            DataLayerTests.FreshStart()
            CurrentEmailListID = CInt(_Settings.Settings1.LastEmailListID)
            Dim p = SavedProfileAt(server, "wrong")
            Dim logFile = common.GetAppDataPath() & "\log-sender.txt"
            Dim before = If(File.Exists(logFile), File.ReadAllText(logFile).Length, 0)
            _Other.DoProcessBounces(p, True)
            Dim written = File.ReadAllText(logFile).Substring(before)
            ' The log gets the error's text, without the XML around it.
            Assert.Contains(" Authentication failed." & vbCrLf, written)
            Assert.DoesNotContain("<message>", written)
            Assert.True(Subscribed("test1@testzalveno.com"))
            Assert.Equal({"", "", "", ""}, server.Flags())
        End Using
    End Sub

End Class
