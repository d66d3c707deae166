Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports MimeKit
Imports Xunit
Imports _Mailer_

''' <summary>
''' Mailings from FrmMain's send page (and its scheduler) to an SMTP server on this machine, read back.
''' </summary>
Public Class SendingTests

    Friend Shared Server As New LocalSmtp

    ''' <summary>
    ''' A first run whose sample profile points at the local server, a new list of Count contacts
    ''' (name N1, N2, ...) chosen on the send page, and FrmMain shown.
    ''' </summary>
    Friend Shared Function OpenMailer(Count As Integer, Optional Licensed As Boolean = True, Optional Prepare As Action = Nothing) As FrmMain
        Server.Clear()
        DataLayerTests.ClearSettings()
        _MainModule.Start({"user@example.com:secret"})
        Dim s = _Settings.Settings1
        If Licensed Then s.LicensesThisPC.Add(New common.AccountReplyClass.LicenseClass With {.Type = common.AccountReplyClass.LicenseTypeEnum.EmailSenderSingleComputer, .ExpireDate = Now.AddYears(1)})
        Dim p = s.SMTPSettings.Single()
        p.Server = "127.0.0.1"
        p.Port = CStr(Server.Port)
        p.SSL = False
        p.PauseBetweenEmails = 0
        p.Headers = New List(Of SettingsClass.HeaderClass) From {New SettingsClass.HeaderClass With {.HeaderName = "X-Campaign", .HeaderValue = "Winter"}}
        Dim id = _SQL.AddEmailList("Three", EmailListDBTypes.Normal)
        For i = 1 To Count
            _SQL.AddEmailsToList(id, New EmailListClass.EmailListItem With {.Email = "n" & i & "@example.com", .Name = "N" & i, .IsActive = True, .IsSubscribed = True, .SubscribeDate = Now})
        Next
        If Prepare IsNot Nothing Then Prepare()
        Dim f As New FrmMain
        f.Show()
        f.MainTab.SelectedPage = f.startMailing
        f.cmbSendingEmailList.SelectedItem = f.cmbSendingEmailList.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem).Single(Function(i) i.Text = "Three")
        f.chkOnlyNewSubscribers.Checked = False
        Return f
    End Function

    Private Shared Function Report() As SettingsClass.ReportClass
        Return _Settings.Settings1.Reports.Single()
    End Function

    ''' <summary>The run's report is written and no longer being written.</summary>
    Private Shared Function Finished() As Boolean
        Return _Settings.Settings1.Reports.Count = 1 AndAlso Not Report().Processing
    End Function

    <Fact>
    Public Sub MailingToThreeReachesServerWithPartsHeadersAndTags()
        Dim attachment = Path.Combine(Path.GetTempPath(), "msend-attachment.txt")
        Dim image = Path.Combine(Path.GetTempPath(), "msend-logo.png")
        Dim f = OpenMailer(3, Prepare:=Sub()
                                           File.WriteAllText(attachment, "price list")
                                           File.Copy(Path.Combine(DataLayerTests.TestFolder, "Templates", "sample-email.html"), image, True)
                                           Dim id = _Settings.Settings1.LastMessageID
                                           Dim msg = _Settings.LoadMessage(id)
                                           msg.Subject = "News for %Name%"
                                           msg.Body_HTML = "<p>Hello %Name%</p><img src=""" & New Uri(image).AbsoluteUri & """><a href=""%UnsubscribeURL%"">x</a>"
                                           msg.Attachments = New List(Of String) From {attachment}
                                           _Settings.SaveMessage(msg, id)
                                           _Settings.Settings1.Messages.Single().Subject = msg.Subject
                                       End Sub)
        Try
            f.btnStartSending.PerformClick()
            Dialogs.WaitUntil(AddressOf Finished)

            Dim listID = _SQL.GetEmailLists().Single(Function(l) l.Name = "Three").ID
            For Each m In Server.Received()
                Dim name = "N" & m.To.Mailboxes.Single().Address.Substring(1, 1)
                Assert.Equal("News for " & name, m.Subject)
                Assert.Equal("Winter", m.Headers("X-Campaign"))
                Assert.Contains("Hello " & name, m.HtmlBody)
                Assert.Contains("Hello " & name, m.TextBody)
                Assert.Contains("cid:", m.HtmlBody)
                Assert.Matches("list=" & listID & "&(amp;)?report=" & Report().ID, m.HtmlBody)
                Assert.Equal("msend-attachment.txt", m.Attachments.Single().ContentDisposition.FileName)
            Next
            Assert.Equal("News for %Name%", Report().Subject)
            Assert.Equal(3, Report().SentNum)
            Dim rows = LoadReportEmails(Report().ID)
            Assert.Equal(3, rows.Count)
            Assert.All(rows, Sub(r) Assert.Equal(SettingsClass.ReportClass.SendingStatusEnum.Processed, r.SendingStatus))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnlicensedRunShowsPurchaseFormStopsAt101AndMarksReport()
        Dim f = OpenMailer(105, Licensed:=False)
        Try
            Using d As New Dialogs
                d.Answer(Of PurchaseForm)(Sub(p) p.DialogResult = DialogResult.Cancel)
                f.btnStartSending.PerformClick()
                Assert.True(d.Done)
            End Using
            Dialogs.WaitUntil(AddressOf Finished, 60)
            Assert.Equal(101, Server.Count())
            Assert.StartsWith("*DEMO* ", Report().Subject)
            Assert.Equal(101, Report().TotalNum)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StopEndsTheRunMidway()
        Dim f = OpenMailer(20)
        Try
            With _Settings.Settings1.SMTPSettings.Single()
                .ConnectionsNum = 1
                .PauseBetweenEmails = 1
            End With
            f.btnStartSending.PerformClick()
            Dialogs.WaitUntil(Function() Server.Count() >= 2)
            f.m_Terminate_Sending = True
            Dialogs.WaitUntil(AddressOf Finished)
            Assert.InRange(Server.Count(), 2, 5)
            Assert.Equal(Server.Count(), Report().SentNum)
            Assert.Equal(Report().SentNum, LoadReportEmails(Report().ID).Count)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordFailsAndTheErrorLandsInTheReport()
        Dim f = OpenMailer(3)
        Try
            Server.RefuseLogin = True
            f.btnStartSending.PerformClick()
            Dialogs.WaitUntil(AddressOf Finished)
            Assert.Equal(0, Report().SentNum)
            Dim rows = LoadReportEmails(Report().ID)
            Assert.Equal(3, rows.Count)
            Assert.All(rows, Sub(r)
                                 Assert.Equal(SettingsClass.ReportClass.SendingStatusEnum.Failed, r.SendingStatus)
                                 Assert.Contains("Authentication credentials invalid", r.ErrorText)
                             End Sub)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveReportWritesItsRecipientsToAFile()
        Dim f = OpenMailer(3)
        Try
            f.btnStartSending.PerformClick()
            Dialogs.WaitUntil(AddressOf Finished)
            f.MainTab.SelectedPage = f.pageReports
            Dim csv = Path.Combine(Path.GetTempPath(), "msend-report.csv")
            File.Delete(csv)
            Using d As New Dialogs
                d.Answer(Of Form)(Sub(x) FillSaveDialog(x, csv))
                f.btnSaveReport.PerformClick()
            End Using
            Dim text = File.ReadAllText(csv)
            Assert.Contains("3 / 3", text)
            For i = 1 To 3
                Assert.Contains("n" & i & "@example.com;Processed;OK;", text)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SmtpProfileNewPresetSaveRenameRemove()
        Dim f = OpenMailer(0)
        Try
            f.MainTab.SelectedPage = f.pageSettings
            Dim shownName As String = Nothing
            Using d As New Dialogs
                d.Answer(Of FrmNewSMTPServer)(Sub(n)
                                                   n.txtName.Text = "Office"
                                                   n.btnOK.PerformClick()
                                               End Sub)
                f.btnNewSMTPServer2.PerformClick()
                Assert.Equal("Office", f.cmbSMTPServers2.SelectedItem.Text)
                Assert.Equal("465", f.txtSMTPPort.Text)

                d.Message()
                f.btnChooseSMTP.Items.Cast(Of ToolStripItem).Single(Function(i) CStr(i.Tag) = "gmail").PerformClick()
                Assert.Single(d.Messages)
                Assert.Equal("smtp.gmail.com", f.txtSMTPServer.Text)
                Assert.Equal("587", f.txtSMTPPort.Text)
                Assert.True(f.chkTLS.Checked)
                f.btnSMTPSave2.PerformClick()
                Assert.Contains("smtp.gmail.com", File.ReadAllText(common.GetAppDataPath() & "\settings-sender.xml"))

                d.Answer(Of FrmNewSMTPServer)(Sub(n)
                                                   shownName = n.txtName.Text
                                                   n.txtName.Text = "Office 2"
                                                   n.btnOK.PerformClick()
                                               End Sub)
                f.btnRenameSMTPServer2.PerformClick()
                Assert.Equal("Office", shownName)
                Assert.Equal("smtp.gmail.com", _Settings.Settings1.SMTPSettings.Single(Function(p) p.Name = "Office 2").Server)

                f.cmbSMTPServers2.SelectedItem = f.cmbSMTPServers2.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem).Single(Function(i) i.Text = "Office 2")
                d.Message("Yes")
                f.btnSMTPRemove2.PerformClick()
            End Using
            Assert.Equal("127.0.0.1", _Settings.Settings1.SMTPSettings.Single().Server)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TestServerButtonLogsInOrShowsTheRefusal()
        Dim f = OpenMailer(0)
        Try
            f.MainTab.SelectedPage = f.pageSettings
            Assert.Equal("127.0.0.1", f.txtSMTPServer.Text)
            Using d = New Dialogs().Message().Message()
                f.btnSendTestEmail.PerformClick()
                Server.RefuseLogin = True
                f.btnSendTestEmail.PerformClick()
                Assert.EndsWith(": OK", d.Messages(0))
                Assert.Contains("Authentication credentials invalid", d.Messages(1))
            End Using
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HeaderAddAndRemove()
        Dim f = OpenMailer(0)
        Try
            f.MainTab.SelectedPage = f.pageSettings
            Dim headers = _Settings.Settings1.SMTPSettings.Single().Headers
            f.btnAddHeader.PerformClick()
            Assert.Equal(2, headers.Count)
            Assert.Equal(2, f.LWHeaders.Rows.Count)
            f.LWHeaders.ClearSelection()
            f.LWHeaders.Rows.Single(Function(r) CType(r.DataBoundItem, SettingsClass.HeaderClass).HeaderName = "X-Campaign").IsSelected = True
            f.btnRemoveHeader.PerformClick()
            Assert.Equal("", headers.Single().HeaderName)
            Assert.Equal(1, f.LWHeaders.Rows.Count)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TestEmailGoesToTheAddressGiven()
        Dim f = OpenMailer(0)
        Try
            Using d As New Dialogs
                d.Answer(Of Form)(Sub(x) FillInputBox(x, "not-an-address")).Message()
                d.Answer(Of Form)(Sub(x) FillInputBox(x, "me@example.com")).Message()
                f.btnSendTestEmail2.PerformClick()
                f.btnSendTestEmail2.PerformClick()
                d.Pump()
                Assert.Contains("not-an-address", d.Messages(0))
                Assert.Contains("me@example.com", d.Messages(1))
            End Using
            Dim m = Server.Received().Single()
            Assert.Equal("me@example.com", m.To.Mailboxes.Single().Address)
            Assert.Equal(_Settings.Settings1.Messages.Single().Subject, m.Subject)
            Assert.Equal("me@example.com", _Settings.Settings1.TestEmailTo)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MailTesterCheckSendsThroughTheChosenProfile()
        Dim f = OpenMailer(0)
        Try
            Using d As New Dialogs
                d.Answer(Of FrmChooseSMTP)(Sub(c) c.btnOK.PerformClick()).Message()
                f.btnMailTesterCheck.PerformClick()
                d.Pump()
                Dim address = Server.Received().Single().To.Mailboxes.Single().Address
                Assert.Matches("^zalveno-userexamplec-\d+@srv1\.mail-tester\.com$", address)
                Assert.Contains(address, d.Messages.Single())
            End Using
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReportsListRefreshAndRemove()
        Dim f = OpenMailer(1)
        Try
            f.btnStartSending.PerformClick()
            Dialogs.WaitUntil(AddressOf Finished)
            Dim id = Report().ID
            f.MainTab.SelectedPage = f.pageReports
            Assert.Same(Report(), f.LWReports.Rows.Single().DataBoundItem)
            _SQL.UpdateUnsubscribeEmailForReport(id, "n1@example.com")
            f.btnReportsRefresh.PerformClick()
            Assert.Equal(1, Report().UnsubscribedNum)
            f.LWReports.Rows.Single().IsSelected = True
            f.btnRemoveReport.PerformClick()
            Assert.Empty(_Settings.Settings1.Reports)
            Assert.Empty(f.LWReports.Rows)
            Assert.Empty(LoadReportEmails(id))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>Types Text into the input box (Interaction.InputBox) and presses its OK button.</summary>
    Private Shared Sub FillInputBox(Box As Form, Text As String)
        Dim all = Dialogs.AllControls(Box).ToList()
        all.OfType(Of TextBox).First().Text = Text
        all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
    End Sub

    ''' <summary>Types a file name into Mono's save dialog and presses its Save button.</summary>
    Private Shared Sub FillSaveDialog(Dialog As Form, FileName As String)
        Dim all = Dialogs.AllControls(Dialog).ToList()
        all.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".csv")).Text = FileName
        all.OfType(Of Button).First(Function(b) b.Text.Contains("Save")).PerformClick()
    End Sub

End Class

''' <summary>
''' An SMTP server on a loopback port for the tests: it keeps each message that it is sent, or refuses
''' every login when RefuseLogin is set.
''' </summary>
Friend Class LocalSmtp
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Messages As New List(Of String)
    Friend RefuseLogin As Boolean

    Friend Sub New()
        Listener.Start()
        Call New Threading.Thread(Sub()
                                      Try
                                          While True
                                              Dim c = Listener.AcceptTcpClient()
                                              Call New Threading.Thread(Sub() Serve(c)) With {.IsBackground = True}.Start()
                                          End While
                                      Catch
                                      End Try
                                  End Sub) With {.IsBackground = True}.Start()
    End Sub

    Friend ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Friend Function Received() As List(Of MimeMessage)
        SyncLock Messages
            Return Messages.Select(Function(m) MimeMessage.Load(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(m)))).ToList()
        End SyncLock
    End Function

    Friend Function Count() As Integer
        SyncLock Messages
            Return Messages.Count
        End SyncLock
    End Function

    Friend Sub Clear()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        RefuseLogin = False
    End Sub

    Private Sub Serve(c As TcpClient)
        Try
            Using client = c, st = c.GetStream(), r As New StreamReader(st), w As New StreamWriter(st) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 localhost")
                Do
                    Dim line = r.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim cmd = line.ToUpperInvariant()
                    If cmd.StartsWith("EHLO") OrElse cmd.StartsWith("HELO") Then
                        w.WriteLine("250-localhost" & vbCrLf & "250 AUTH PLAIN")
                    ElseIf cmd.StartsWith("AUTH") Then
                        If cmd.Trim() = "AUTH PLAIN" Then w.WriteLine("334 ") : r.ReadLine()
                        w.WriteLine(If(RefuseLogin, "535 5.7.8 Authentication credentials invalid", "235 2.7.0 Accepted"))
                    ElseIf cmd.StartsWith("DATA") Then
                        w.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim sb As New System.Text.StringBuilder
                        Do
                            Dim l = r.ReadLine()
                            If l Is Nothing OrElse l = "." Then Exit Do
                            sb.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                        Loop
                        SyncLock Messages
                            Messages.Add(sb.ToString())
                        End SyncLock
                        w.WriteLine("250 OK")
                    ElseIf cmd.StartsWith("QUIT") Then
                        w.WriteLine("221 Bye")
                        Exit Do
                    Else
                        w.WriteLine("250 OK")
                    End If
                Loop
            End Using
        Catch
        End Try
    End Sub
End Class
