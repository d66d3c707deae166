Imports System.IO
Imports System.Threading
Imports common
Imports MimeKit
Imports Telerik.WinControls.UI

''' <summary>
''' The main window's members that its other parts call: filling the pages from the settings and
''' the database, keeping the message, the SMTP profiles and the send page, and sending.
''' </summary>
Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    Private ProcessSending As Boolean
    Friend m_Terminate_Sending As Boolean
    Private ReportUpdateTick As Integer
    Private LastUnsubscribeSync As Date
    Private LastBounceSync As Date

#Region "Grids"
    Private Sub PrepareLWEnclosures()
        GridViewPrepare(LWEnclosures)
        LWEnclosures.Columns.Clear()
        LWEnclosures.Columns.Add(New GridViewTextBoxColumn(Translations.GetText("Enclosures"), "FileName") With {.HeaderText = Translations.GetText("Enclosures")})
    End Sub

    ''' <summary>
    ''' One column per contact field: the column's Name is what the tag menus, the export and the
    ''' move rules show, its FieldName the EmailListItem property.
    ''' </summary>
    Private Sub PrepareLWList()
        GridViewPrepare(LWList)
        LWList.MultiSelect = True
        LWList.Columns.Clear()
        For Each f In {"Email", "Name", "Surname", "Company", "Telephone", "Fax", "Website", "Address", "Zip", "City", "State", "Country", "Job", "Description", "Age", "SubscribeDate", "IsSubscribed", "IsActive", "UserField1", "UserField2", "UserField3", "UserField4", "UserField5"}
            LWList.Columns.Add(New GridViewTextBoxColumn(f, f) With {.HeaderText = Translations.GetText(f)})
        Next
        LWList.ContextMenuStrip = menuLWList
    End Sub

    Private Sub PrepareLWReports()
        GridViewPrepare(LWReports)
        LWReports.MultiSelect = True
        LWReports.Columns.Clear()
        For Each f In {"Subject", "StartDateTime", "EndDateTime", "TotalNum", "SentNum", "FailedNum", "UnsubscribedNum", "BounceFailedNum", "BounceInfoNum"}
            LWReports.Columns.Add(New GridViewTextBoxColumn(f, f) With {.HeaderText = Translations.GetText(f)})
        Next
    End Sub

    ''' <summary>Columns 2 and 3 get their text from LWScheduler_CellFormatting.</summary>
    Private Sub PrepareLWScheduler()
        GridViewPrepare(LWScheduler)
        LWScheduler.Columns.Clear()
        LWScheduler.Columns.Add(New GridViewTextBoxColumn("Status", "Status") With {.HeaderText = Translations.GetText("Status")})
        LWScheduler.Columns.Add(New GridViewTextBoxColumn("LastExecDateTime", "LastExecDateTime") With {.HeaderText = Translations.GetText("LastRun")})
        LWScheduler.Columns.Add(New GridViewTextBoxColumn("Type", "Type") With {.HeaderText = Translations.GetText("Schedule")})
        LWScheduler.Columns.Add(New GridViewTextBoxColumn("MessageName", "MessageName") With {.HeaderText = Translations.GetText("Message")})
    End Sub

    Private Sub PrepareLWHeaders()
        GridViewPrepare(LWHeaders)
        LWHeaders.ReadOnly = False
        LWHeaders.AllowEditRow = True
        LWHeaders.Columns.Clear()
        LWHeaders.Columns.Add(New GridViewTextBoxColumn("HeaderName", "HeaderName") With {.HeaderText = Translations.GetText("Header")})
        LWHeaders.Columns.Add(New GridViewTextBoxColumn("HeaderValue", "HeaderValue") With {.HeaderText = Translations.GetText("Value")})
    End Sub

    ''' <summary>
    ''' Selects the next row after the current one whose field (or any field when FieldName is
    ''' Nothing) contains Text, ignoring case. False when no row matches.
    ''' </summary>
    Friend Function SearchInLWList(Text As String, FieldName As String) As Boolean
        Dim rows = LWList.Rows
        If rows.Count = 0 OrElse Text = "" Then Return NotFound()
        Dim start As Integer = If(LWList.CurrentRow Is Nothing, 0, LWList.CurrentRow.Index + 1)
        For n As Integer = 0 To rows.Count - 1
            Dim r = rows((start + n) Mod rows.Count)
            Dim itm = TryCast(r.DataBoundItem, EmailListClass.EmailListItem)
            If itm Is Nothing Then Continue For
            For Each p In itm.GetType.GetProperties
                If FieldName IsNot Nothing AndAlso p.Name <> FieldName Then Continue For
                Dim v = p.GetValue(itm, Nothing)
                If v IsNot Nothing AndAlso CStr(v).IndexOf(Text, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    LWList.ClearSelection()
                    r.IsSelected = True
                    r.IsCurrent = True
                    Return True
                End If
            Next
        Next
        Return NotFound()
    End Function

    Private Function NotFound() As Boolean
        MsgBox(Translations.GetText("NothingFound"), MsgBoxStyle.Information)
        Return False
    End Function
#End Region

#Region "Lists, messages, profiles"
    ''' <summary>Fills a drop-down and selects the item whose Tag is SelectID (else the first).</summary>
    Private Sub FillCombo(cmb As RadDropDownList, Items As IEnumerable(Of KeyValuePair(Of String, String)), SelectID As String)
        Dim wasLoading = LoadingForm
        LoadingForm = True
        cmb.Items.Clear()
        Dim toSelect As RadListDataItem = Nothing
        For Each kv In Items
            Dim item As New RadListDataItem(kv.Value) With {.Tag = kv.Key}
            cmb.Items.Add(item)
            If toSelect Is Nothing OrElse kv.Key = SelectID Then toSelect = item
        Next
        cmb.SelectedItem = toSelect
        LoadingForm = wasLoading
    End Sub

    Private Sub RefreshMessagesList(SelectID As String)
        FillCombo(cmbMessageList, Settings1.Messages.Select(Function(m) New KeyValuePair(Of String, String)(m.ID, m.Subject)), SelectID)
        If cmbMessageList.SelectedItem IsNot Nothing Then LoadShowMessage(CStr(cmbMessageList.SelectedItem.Tag))
    End Sub

    Private Sub RefreshEmailList(SelectID As Integer)
        FillCombo(cmbList2, _SQL.GetEmailLists().Select(Function(l) New KeyValuePair(Of String, String)(CStr(l.ID), l.Name)), CStr(SelectID))
        If cmbList2.SelectedItem IsNot Nothing Then
            LoadShowList(CInt(cmbList2.SelectedItem.Tag))
        Else
            LWList.DataSource = Nothing
        End If
    End Sub

    Private Sub RefreshSMTPServersList(SelectID As String)
        FillCombo(cmbSMTPServers2, Settings1.SMTPSettings.Select(Function(s) New KeyValuePair(Of String, String)(s.ID, s.Name)), SelectID)
        If cmbSMTPServers2.SelectedItem IsNot Nothing Then ShowSMTPServer(CStr(cmbSMTPServers2.SelectedItem.Tag))
    End Sub

    Friend Sub LoadShowList(ID As Integer)
        CurrentEmailListID = ID
        Settings1.LastEmailListID = CStr(ID)
        LWList.DataSource = _SQL.LoadEmailList(ID, False).Items
    End Sub

    Private Sub LoadShowMessage(ID As String)
        CheckAndSaveCurrentMessage()
        Dim msg = LoadMessage(ID)
        Dim wasLoading = LoadingForm
        LoadingForm = True
        txtSubject.Text = msg.Subject
        HTMLEdit.DocumentHTML = msg.Body_HTML
        txtPlainText.Text = msg.Body_Plain
        cmbCharset.SelectedIndex = msg.Encoding
        chkImportant.Checked = msg.Important
        chkReturnReceipt.Checked = msg.ReturnReceipt
        chkPlainTextOnly.Checked = msg.PlainTextOnly
        chkDisablePlainText.Checked = msg.DisablePlainText
        ShowEnclosures(msg.Attachments)
        LoadingForm = wasLoading
        CurrentMessageID = ID
        Settings1.LastMessageID = ID
        currentmessageDontSaved = False
    End Sub

    Private Sub ShowEnclosures(Files As List(Of String))
        LWEnclosures.Tag = If(Files, New List(Of String))
        LWEnclosures.DataSource = CType(LWEnclosures.Tag, List(Of String)).Select(Function(f) New With {.FileName = f}).ToList()
    End Sub

    ''' <summary>The message as the editor shows it now.</summary>
    Private Function CurrentMessage() As MessageClass
        Return New MessageClass With {
            .ID = CurrentMessageID,
            .Subject = txtSubject.Text,
            .Body_HTML = HTMLEdit.DocumentHTML,
            .Body_Plain = txtPlainText.Text,
            .Encoding = Math.Max(cmbCharset.SelectedIndex, 0),
            .Important = chkImportant.Checked,
            .ReturnReceipt = chkReturnReceipt.Checked,
            .PlainTextOnly = chkPlainTextOnly.Checked,
            .DisablePlainText = chkDisablePlainText.Checked,
            .Attachments = If(TryCast(LWEnclosures.Tag, List(Of String)), New List(Of String))}
    End Function

    Private Sub SaveCurrentMessageSub(ID As String)
        If ID = "" Then Exit Sub
        Dim msg = CurrentMessage()
        msg.ID = ID
        SaveMessage(msg, ID)
        Dim item = Settings1.Messages.Find(Function(m) m.ID = ID)
        If item IsNot Nothing AndAlso item.Subject <> msg.Subject Then
            item.Subject = msg.Subject
            For Each i As RadListDataItem In cmbMessageList.Items
                If CStr(i.Tag) = ID Then i.Text = msg.Subject
            Next
        End If
        SaveSettings()
        currentmessageDontSaved = False
    End Sub

    ''' <summary>Offers to save the shown message when it was changed since it was loaded or saved.</summary>
    Private Sub CheckAndSaveCurrentMessage()
        If Not currentmessageDontSaved OrElse CurrentMessageID = "" Then Exit Sub
        If MsgBox(Translations.GetText("SaveChanges"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            SaveCurrentMessageSub(CurrentMessageID)
        End If
        currentmessageDontSaved = False
    End Sub

    Private Sub ShowSMTPServer(ID As String)
        Dim s = Settings1.SMTPSettings.Find(Function(m) m.ID = ID)
        If s Is Nothing Then Exit Sub
        Settings1.LastSMTPListID = ID
        txtSMTPServer.Text = s.Server
        txtSMTPPort.Text = s.Port
        chkSSL.Checked = s.SSL
        chkTLS.Checked = s.TLS
        chkSMTPWithoutAuth.Checked = s.SMTPAuthNotRequired
        txtSMTPLogin.Text = s.Login
        txtSMTPPassword.Text = s.Password
        cmbSendMode.SelectedIndex = 0
        For Each item As RadListDataItem In cmbSendMode.Items
            If item.Text = CStr(s.SendPacketNum) Then cmbSendMode.SelectedItem = item
        Next
        txtSMTPHours.Value = s.SendIntervalHours
        txtSMTPMinutes.Value = s.SendIntervalMinutes
        txtSMTPSeconds.Value = s.SendIntervalSeconds
        txtPauseBetweenEmails.Value = s.PauseBetweenEmails
        txtConnectionsNum.Value = Math.Max(s.ConnectionsNum, 1)
        txtSenderEmail.Text = s.SenderEmail
        txtSenderName.Text = s.SenderName
        txtReplyEmail.Text = s.ReplyEmail
        txtBounceEmail.Text = s.BounceEmail
        chkBounceAutomatic.IsChecked = s.BounceAuto
        chkBounceManual.IsChecked = Not s.BounceAuto
        chkListHeaders.Checked = s.ListHeaders
        chkPrecedenceBulk.Checked = s.PrecedenceBulk
        If s.Headers Is Nothing Then s.Headers = New List(Of SettingsClass.HeaderClass)
        LWHeaders.DataSource = s.Headers
    End Sub

    ''' <summary>Writes the settings page into the profile ID (saved by the caller).</summary>
    Private Sub ApplySMTPServer(ID As String)
        Dim s = Settings1.SMTPSettings.Find(Function(m) m.ID = ID)
        If s Is Nothing Then Exit Sub
        s.Server = txtSMTPServer.Text
        s.Port = txtSMTPPort.Text
        s.SSL = chkSSL.Checked
        s.TLS = chkTLS.Checked
        s.SMTPAuthNotRequired = chkSMTPWithoutAuth.Checked
        s.Login = txtSMTPLogin.Text
        s.Password = txtSMTPPassword.Text
        s.SendPacketNum = If(cmbSendMode.SelectedIndex <= 0, -1, CInt(Val(cmbSendMode.Text)))
        s.SendIntervalHours = txtSMTPHours.Value
        s.SendIntervalMinutes = txtSMTPMinutes.Value
        s.SendIntervalSeconds = txtSMTPSeconds.Value
        s.PauseBetweenEmails = txtPauseBetweenEmails.Value
        s.ConnectionsNum = txtConnectionsNum.Value
        s.SenderEmail = txtSenderEmail.Text
        s.SenderName = txtSenderName.Text
        s.ReplyEmail = txtReplyEmail.Text
        s.BounceEmail = txtBounceEmail.Text
        s.BounceAuto = chkBounceAutomatic.IsChecked
        s.ListHeaders = chkListHeaders.Checked
        s.PrecedenceBulk = chkPrecedenceBulk.Checked
    End Sub
#End Region

#Region "Send page"
    Private Sub LoadShowSendParams()
        FillCombo(cmbSendingMessage, Settings1.Messages.Select(Function(m) New KeyValuePair(Of String, String)(m.ID, m.Subject)), CurrentMessageID)
        FillCombo(cmbSendingEmailList, _SQL.GetEmailLists().Select(Function(l) New KeyValuePair(Of String, String)(CStr(l.ID), l.Name)), CStr(CurrentEmailListID))
        FillCombo(cmbSendingSettings, Settings1.SMTPSettings.Select(Function(s) New KeyValuePair(Of String, String)(s.ID, s.Name)), Settings1.LastSMTPListID)
        cmbSendingSettingsChecked.Items.Clear()
        For Each s In Settings1.SMTPSettings
            cmbSendingSettingsChecked.Items.Add(New RadCheckedListDataItem(s.Name, s.ID = Settings1.LastSMTPListID) With {.Tag = s.ID})
        Next

        Dim msg = CurrentMessage()
        If cmbSendingEmailList.SelectedItem IsNot Nothing Then
            Dim counts = _SQL.GetEmailListCounts(CStr(cmbSendingEmailList.SelectedItem.Tag), "").Split("|"c)
            lblEmailListInfo.Text = counts(0) & " / " & counts(1)
        Else
            lblEmailListInfo.Text = "0"
        End If
        lblEnclosures.Text = CStr(msg.Attachments.Count)
        Dim size As Long = System.Text.Encoding.UTF8.GetByteCount(msg.Subject & msg.Body_HTML & msg.Body_Plain)
        For Each f In msg.Attachments
            If File.Exists(f) Then size += New FileInfo(f).Length
        Next
        lblEmailSize.Text = FormatFileSize(size)
        RefreshSending_SettingsInfo(New List(Of String) From {Settings1.LastSMTPListID})
    End Sub

    Private Sub RefreshSending_SettingsInfo(SettingsIDs As List(Of String))
        lblSendingFrom.Text = String.Join(", ", Settings1.SMTPSettings.Where(Function(s) SettingsIDs.Contains(s.ID)).Select(Function(s) s.SenderName & " <" & s.SenderEmail & ">"))
    End Sub
#End Region

#Region "Window"
    ''' <summary>Minimized with MinimizeToTray set, the window leaves the task bar for the tray icon.</summary>
    Private Sub frmMain_Resize() Handles Me.Resize
        If WindowState = FormWindowState.Minimized Then
            If Settings1 IsNot Nothing AndAlso Settings1.MinimizeToTray Then
                NotifyIcon1.Visible = True
                Visible = False
            End If
        Else
            LastWindowState = WindowState
        End If
    End Sub

    Private Sub Lang_MenuItem_Click(sender As Object, e As EventArgs)
        Dim Idx As Integer = CInt(sender.Tag)
        Translations.SaveTransSettings(Idx)
        Translations.LoadLanguage(Idx)
        btnChangeLanguage.Image = Translations.LoadedLanguageIcon
        MsgBox(Translations.GetText("RestartToApplyLanguage"), MsgBoxStyle.Information)
    End Sub
#End Region

#Region "Message building and sending"
    ''' <summary>The link that lets a recipient leave the list; the sending fills in %UnsubscribeURL%.</summary>
    Private Function UnsubscribeLinkHtml() As String
        Return "<a href=""%UnsubscribeURL%"">" & Translations.GetText("Unsubscribe") & "</a>"
    End Function

    ''' <summary>A sample recipient for test messages and previews.</summary>
    Private Function GetEmailTestData() As EmailListClass.EmailListItem
        Return New EmailListClass.EmailListItem With {.Email = Settings1.TestEmailTo, .Name = "John", .Surname = "Doe", .Company = "Company", .City = "New York", .Country = "United States", .IsActive = True, .IsSubscribed = True, .SubscribeDate = Now}
    End Function

    ''' <summary>Text with each %Field% of the contact, %Date%, %Time% and the unsubscribe link filled in, and {a|b} spun.</summary>
    Private Function FillTags(Text As String, Item As EmailListClass.EmailListItem, ReportID As String) As String
        If Text Is Nothing Then Return ""
        For Each p In Item.GetType.GetProperties
            Text = Text.Replace("%" & p.Name & "%", CStr(If(p.GetValue(Item, Nothing), "")))
        Next
        Text = Text.Replace("%Date%", Now.ToShortDateString).Replace("%Time%", Now.ToShortTimeString)
        Dim rep = Settings1.Reports.Find(Function(r) r.ID = ReportID)
        Dim link = Settings1.UnsubscribeURL & "?email=" & Uri.EscapeDataString(If(Item.Email, "")) & "&list=" & If(rep IsNot Nothing, rep.EmailListID, CStr(CurrentEmailListID)) & "&report=" & ReportID
        Text = Text.Replace("%UnsubscribeURL%", link)
        Return Spin(Text)
    End Function

    Private Function BuildMimeMessage(Msg As MessageClass, Item As EmailListClass.EmailListItem, Smtp As SettingsClass.SMTPSettingsClass, ReportID As String) As MimeMessage
        Dim mime As New MimeMessage
        Dim charset = GetCodepageValue(Msg.Encoding)
        mime.From.Add(New MailboxAddress(Smtp.SenderName, Smtp.SenderEmail))
        mime.To.Add(New MailboxAddress(Trim(Item.Name & " " & Item.Surname), Item.Email))
        If Smtp.ReplyEmail <> "" Then mime.ReplyTo.Add(MailboxAddress.Parse(Smtp.ReplyEmail))
        If Smtp.BounceEmail <> "" AndAlso Not Smtp.BounceAuto Then mime.Headers.Add("Return-Path", Smtp.BounceEmail)
        mime.Subject = FillTags(Msg.Subject, Item, ReportID)
        If Msg.Important Then mime.Importance = MessageImportance.High
        If Msg.ReturnReceipt Then mime.Headers.Add("Disposition-Notification-To", Smtp.SenderEmail)
        If Smtp.ListHeaders AndAlso Settings1.UnsubscribeURL <> "" Then mime.Headers.Add("List-Unsubscribe", "<" & FillTags("%UnsubscribeURL%", Item, ReportID) & ">")
        If Smtp.PrecedenceBulk Then mime.Headers.Add("Precedence", "bulk")
        If Smtp.Headers IsNot Nothing Then
            For Each h In Smtp.Headers
                If h.HeaderName <> "" Then mime.Headers.Add(h.HeaderName, h.HeaderValue)
            Next
        End If

        Dim body As New BodyBuilder
        If Msg.PlainTextOnly Then
            body.TextBody = FillTags(Msg.Body_Plain, Item, ReportID)
        Else
            body.HtmlBody = EmbedImages(body, FillTags(Msg.Body_HTML, Item, ReportID))
            If Not Msg.DisablePlainText Then body.TextBody = FillTags(Msg.Body_Plain, Item, ReportID)
        End If
        If Msg.Attachments IsNot Nothing Then
            For Each f In Msg.Attachments
                If File.Exists(f) Then body.Attachments.Add(f)
            Next
        End If
        mime.Body = body.ToMessageBody()
        For Each part In mime.BodyParts.OfType(Of TextPart)()
            If Not part.IsAttachment Then part.SetText(charset, part.Text)
        Next
        Return mime
    End Function

    ''' <summary>Html with each image that lies in a local file sent along with it as a linked part (cid:).</summary>
    Private Shared Function EmbedImages(Body As BodyBuilder, Html As String) As String
        Dim doc As New HtmlAgilityPack.HtmlDocument
        doc.LoadHtml(Html)
        Dim imgs = doc.DocumentNode.SelectNodes("//img[@src]")
        If imgs Is Nothing Then Return Html
        For Each img In imgs
            Dim src = img.GetAttributeValue("src", "")
            Dim isFileUri = src.StartsWith("file:", StringComparison.OrdinalIgnoreCase)
            If src.Contains("://") AndAlso Not isFileUri Then Continue For
            Dim local = If(isFileUri, New Uri(src).LocalPath, src)
            If Not File.Exists(local) Then Continue For
            Dim part = Body.LinkedResources.Add(local)
            part.ContentId = MimeKit.Utils.MimeUtils.GenerateMessageId()
            img.SetAttributeValue("src", "cid:" & part.ContentId)
        Next
        Return doc.DocumentNode.OuterHtml
    End Function

    Private Shared Sub SendMime(Mime As MimeMessage, Smtp As SettingsClass.SMTPSettingsClass)
        Using client = ConnectSMTP(Smtp)
            client.Send(Mime)
            client.Disconnect(True)
        End Using
    End Sub

    ''' <summary>A client connected to the profile's server and logged in (unless the profile needs no login).</summary>
    Private Shared Function ConnectSMTP(Smtp As SettingsClass.SMTPSettingsClass) As MailKit.Net.Smtp.SmtpClient
        Dim client As New MailKit.Net.Smtp.SmtpClient
        Try
            client.Timeout = 60000
            Dim options = MailKit.Security.SecureSocketOptions.None
            If Smtp.SSL AndAlso Not Smtp.TLS Then options = MailKit.Security.SecureSocketOptions.SslOnConnect
            If Smtp.TLS Then options = MailKit.Security.SecureSocketOptions.StartTls
            client.Connect(Smtp.Server, CInt(Val(Smtp.Port)), options)
            If Not Smtp.SMTPAuthNotRequired Then client.Authenticate(Smtp.Login, Smtp.Password)
            Return client
        Catch
            client.Dispose()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the message to one contact through profile SettingNum, counts it in the report and
    ''' writes its report row.
    ''' </summary>
    Private Sub DoSingleSend(Item As EmailListClass.EmailListItem, MessageID As String, ReportID As String, SMTPSettings As List(Of SettingsClass.SMTPSettingsClass), SettingNum As Integer, StringParam As String, OnlySendToNewRecipients As Boolean)
        Dim smtp = SMTPSettings(SettingNum)
        Dim msg = LoadMessage(MessageID)
        Dim status = SettingsClass.ReportClass.SendingStatusEnum.Processed
        Dim errorText As String = ""
        Try
            SendMime(BuildMimeMessage(msg, Item, smtp, ReportID), smtp)
        Catch ex As Exception
            status = SettingsClass.ReportClass.SendingStatusEnum.Failed
            errorText = ex.Message
            Log.Write(Item.Email & ": " & ex.Message)
        End Try
        Dim report = Settings1.Reports.Find(Function(r) r.ID = ReportID)
        If report IsNot Nothing Then
            SyncLock report
                If status = SettingsClass.ReportClass.SendingStatusEnum.Processed Then report.SentNum += 1 Else report.FailedNum += 1
            End SyncLock
        End If
        _SQL.AddMailingInfoToEmail(ReportID, Item.ID, MessageID, msg.Subject, status, Now, errorText)
        If smtp.PauseBetweenEmails > 0 Then Thread.Sleep(smtp.PauseBetweenEmails * 1000)
    End Sub

    ''' <summary>obj: the recipient, the message ID and the profile; the outcome is shown when done.</summary>
    Private Sub SendTestEmail_MT(obj As Object)
        Dim item = CType(obj(0), EmailListClass.EmailListItem)
        Dim smtp = CType(obj(2), SettingsClass.SMTPSettingsClass)
        Try
            SendMime(BuildMimeMessage(LoadMessage(CStr(obj(1))), item, smtp, ""), smtp)
            BeginInvoke(Sub() MsgBox(Translations.GetText("EmailSent") & " " & item.Email, MsgBoxStyle.Information))
        Catch ex As Exception
            Log.Write(ex)
            BeginInvoke(Sub() MsgBox(ex.Message, MsgBoxStyle.Exclamation))
        End Try
    End Sub

    ''' <summary>The shown message, filled in for the sample recipient, as an .eml file.</summary>
    Private Sub SaveCurrentEml(Path As String)
        Dim smtp = Settings1.SMTPSettings.Find(Function(m) m.ID = Settings1.LastSMTPListID)
        If smtp Is Nothing Then smtp = New SettingsClass.SMTPSettingsClass With {.SenderEmail = "sender@example.com"}
        Dim item = GetEmailTestData()
        If item.Email = "" Then item.Email = smtp.SenderEmail
        BuildMimeMessage(CurrentMessage(), item, smtp, "").WriteTo(Path)
    End Sub

    ''' <summary>Writes the preview (HTML, or the plain text) to a file of its own and gives its path.</summary>
    Private Function GeneratePreviewFile(PlainTextOnly As Boolean, PlainText As String, Html As String, DisablePlainText As Boolean) As String
        Dim item = GetEmailTestData()
        Dim path = GetAppDataPath() & "\tmp-preview_" & GetGUID() & If(PlainTextOnly, ".txt", ".html")
        File.WriteAllText(path, FillTags(If(PlainTextOnly, PlainText, Html), item, ""))
        Return path
    End Function

    ''' <summary>Html with each image that lies in a local file put inline (data: URI), so the preview shows it anywhere.</summary>
    Private Function GetHTMLEmbededImages(Html As String) As String
        Dim doc As New HtmlAgilityPack.HtmlDocument
        doc.LoadHtml(Html)
        Dim imgs = doc.DocumentNode.SelectNodes("//img[@src]")
        If imgs Is Nothing Then Return Html
        For Each img In imgs
            Dim src = img.GetAttributeValue("src", "")
            Try
                Dim local = If(src.StartsWith("file:", StringComparison.OrdinalIgnoreCase), New Uri(src).LocalPath, src)
                If Not src.Contains("://") OrElse src.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then
                    If File.Exists(local) Then
                        img.SetAttributeValue("src", "data:" & MimeTypes.GetMimeType(local) & ";base64," & Convert.ToBase64String(File.ReadAllBytes(local)))
                    End If
                End If
            Catch
            End Try
        Next
        Return doc.DocumentNode.OuterHtml
    End Function
#End Region

#Region "Unsubscribe requests"
    ''' <summary>
    ''' Takes the unsubscribe requests that recipients made through their links from the vendor's
    ''' server and unsubscribes those addresses (from their list, or from every list).
    ''' </summary>
    Private Sub SyncUnsubscribed(ShowResult As Boolean, SaveAfter As Boolean)
        LastUnsubscribeSync = Now
        Dim count As Integer = 0
        Try
            Dim headers As New Dictionary(Of String, String) From {{"APIKey", Settings1.APIKey}}
            Dim requests As List(Of UnsubscribeRequestClass) = UniversalServerRequest(Log, "Account/GetUnsubscribeRequests", headers, "List (Of UnsubscribeRequestClass)")
            If requests IsNot Nothing Then
                If Settings1.Unsubscribed Is Nothing Then Settings1.Unsubscribed = New List(Of UnsubscribeRequestClass)
                For Each r In requests
                    ' The server hands out every request it keeps; one synced before is passed over.
                    If Settings1.Unsubscribed.Exists(Function(u) u.Email = r.Email AndAlso u.ListID = r.ListID AndAlso u.DateTime1 = r.DateTime1) Then Continue For
                    If r.Type = UnsubscribeRequestClass.TypeClass.AllLists Then
                        For Each l In _SQL.GetEmailLists()
                            count += _SQL.UnsubscribeEmailsFromList(l.ID, r.Email)
                        Next
                    Else
                        count += _SQL.UnsubscribeEmailsFromList(CInt(Val(r.ListID)), r.Email)
                    End If
                    _SQL.UpdateUnsubscribeEmailForReport(r.ReportID, r.Email)
                    Settings1.Unsubscribed.Add(r)
                Next
            End If
            If SaveAfter Then SaveSettings()
            If count > 0 Then
                LoadShowList(CurrentEmailListID)
                RefreshReports()
            End If
        Catch ex As Exception
            Log.Write(ex)
        End Try
        If ShowResult Then MsgBox(Translations.GetText("Unsubscribed2") & " " & count, MsgBoxStyle.Information)
    End Sub
#End Region

End Class
