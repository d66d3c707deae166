' Drives the scheduler grid and the message list of the main window. The grid shows each scheduled
' task's timing and its message, recipients and settings text. Tasks can be opened for editing or
' removed. On each timer tick, every Scheduled task that is due is marked Processing, stamped in
' LastExecDateTime and handed to DoSend on a background thread; the same tick runs the periodic
' unsubscribe and bounce syncs, timed by LastUnsubscribeSync and LastBounceSync. Every edit of the
' shown message sets currentmessageDontSaved. The message-list handlers keep each message file and
' its entry in Settings1.Messages in step, calling SaveSettings after each change.
Imports Telerik.WinControls
Imports System.Threading
Imports common
Imports common.Module1
Imports common.Translations
Imports Telerik.WinControls.UI
Imports Zoople
Imports System.IO

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Only visible cells are formatted. Column 2 describes when the task runs, and column 3 lists
    ''' its message, recipients and settings; where a row has no bound task, the cell keeps its
    ''' text.
    ''' </summary>
    Private Sub LWScheduler_CellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles LWScheduler.CellFormatting
        If e.CellElement.IsElementVisible Then
            If e.CellElement.ColumnIndex = 2 Then
                Dim sch As SettingsClass.SchedulerClass = e.Row.DataBoundItem
                If sch IsNot Nothing Then
                    Select Case sch.Type
                        Case SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
                            e.CellElement.Text = GetText("SendOnlyOnce", -1) & " " & sch.DateTime1
                        Case SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
                            e.CellElement.Text = GetText("EveryDayAt", -1) & " " & sch.EveryDayAt_Time
                        Case SettingsClass.SchedulerClass.TypeEnum.Weekly
                            ' The weekday name comes from the current UI culture, with DayOfWeek
                            ' numbered as in the .NET enumeration, where 0 is Sunday; under an
                            ' English UI, a DayOfWeek of 1 reads "Monday".
                            e.CellElement.Text = GetText("WeeklyDayOfWeek", -1) & " " & System.Threading.Thread.CurrentThread.CurrentUICulture.DateTimeFormat.GetDayName(sch.DayOfWeek) & ", " & GetText("Time", -1) & ": " & sch.DayOfWeek_Time
                        Case SettingsClass.SchedulerClass.TypeEnum.Monthly
                            e.CellElement.Text = GetText("MonthlyDayOfMonth", -1) & " " & sch.DayOfMonth & ", " & GetText("Time", -1) & ": " & sch.DayOfMonth_Time
                        Case SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
                            e.CellElement.Text = GetText("Every", -1) & " " & sch.EveryMinutes & " " & GetText("Minutes", -1)
                        Case SettingsClass.SchedulerClass.TypeEnum.EveryXHours
                            e.CellElement.Text = GetText("Every", -1) & " " & sch.EveryHours & " " & GetText("Hours", -1)
                        Case SettingsClass.SchedulerClass.TypeEnum.EveryXDays
                            e.CellElement.Text = GetText("Every", -1) & " " & sch.EveryDays & " " & GetText("Days", -1)
                    End Select
                End If
            End If
            If e.CellElement.ColumnIndex = 3 Then
                Dim sch As SettingsClass.SchedulerClass = e.Row.DataBoundItem
                If sch IsNot Nothing Then
                    ' The "<html>" prefix makes the Telerik cell render the colour tags. A
                    ' highlighted row gets all-white text so it stays readable on the selection
                    ' colour; other rows get gray labels and black values.
                    If e.Row.IsSelected OrElse e.Row.IsCurrent Then
                        e.CellElement.Text = "<html><color='white'>" & GetText("Message", -1) & ": " & sch.MessageName & vbNewLine & GetText("Recipients", -1) & ": " & sch.EmailListName & vbNewLine & GetText("Settings", -1) & ": " & sch.SettingsNames
                    Else
                        e.CellElement.Text = "<html><color='gray'>" & GetText("Message", -1) & ": <color='black'>" & sch.MessageName & vbNewLine & "<color='gray'>" & GetText("Recipients", -1) & ": <color='black'>" & sch.EmailListName & vbNewLine & "<color='gray'>" & GetText("Settings", -1) & ":<color='black'> " & sch.SettingsNames
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnEditSchedule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditSchedule.Click
        EditSchedule(True)
    End Sub

    ''' <summary>
    ''' Works on the first selected row and branches on its Status. A Completed task either jumps to
    ''' its latest report (from a double click) or shows a notice (from the button). A Processing
    ''' task only shows a notice. A Scheduled task opens ScheduleForm; any other status does
    ''' nothing.
    ''' </summary>
    Private Sub EditSchedule(Optional ByVal FromMenu As Boolean = False)
        If LWScheduler.SelectedRows.Count <> 0 Then
            Dim sch As SettingsClass.SchedulerClass = LWScheduler.SelectedRows(0).DataBoundItem
            Select Case sch.Status
                Case SettingsClass.SchedulerClass.StatusEnum.Completed
                    If Not FromMenu Then
                        MainTab.SelectedPage = Me.pageReports
                        For Each row As GridViewRowInfo In LWReports.Rows
                            Dim rep As SettingsClass.ReportClass = row.DataBoundItem
                            ' The latest report is the last ID in ReportIDs. VB treats a Nothing
                            ' string as equal to Nothing, so without the second test a report
                            ' lacking an ID would match a task whose list gives Nothing.
                            If rep.ID = sch.ReportIDs.LastOrDefault AndAlso rep.ID IsNot Nothing Then
                                ' ClearSelection runs first so that only the matched report ends
                                ' up selected, and it also becomes the current row.
                                LWReports.ClearSelection()
                                row.IsSelected = True
                                row.IsCurrent = True
                                Exit For
                            End If
                        Next
                    Else
                        MsgBox(GetText("TaskAlreadyCompleted", -1), MsgBoxStyle.Information)
                    End If
                Case SettingsClass.SchedulerClass.StatusEnum.Processing
                    MsgBox(GetText("TaskInprogress", -1), MsgBoxStyle.Information)
                Case SettingsClass.SchedulerClass.StatusEnum.Scheduled
                    Try
                        Using f As New ScheduleForm
                            f.lblMessage.Text = sch.MessageName
                            f.lblRecipients.Text = sch.EmailListName
                            f.lblProfile.Text = sch.SettingsNames
                            If sch.OnlyToNewRecipients Then
                                f.RadLabel5.Text = GetText("Yes", -1)
                            Else
                                f.RadLabel5.Text = GetText("No", -1)
                            End If
                            ' Only the radio button follows the task's type. The fields for every
                            ' type are filled below regardless, so switching type in the dialog
                            ' shows whatever values are stored for it.
                            Select Case sch.Type
                                Case SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
                                    f.radioEveryDay.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.EveryXDays
                                    f.radioEveryXDays.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.EveryXHours
                                    f.radioEveryXHours.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
                                    f.radioEveryXMinutes.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.Monthly
                                    f.radioEveryMonth.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
                                    f.radioOnceOnly.IsChecked = True
                                Case SettingsClass.SchedulerClass.TypeEnum.Weekly
                                    f.radioEveryWeek.IsChecked = True
                            End Select
                            f.dtTime2.Value = sch.EveryDayAt_Time
                            For Each item As RadListDataItem In f.cmbDayOfWeek.Items
                                ' The combo items carry the day number in Tag. The first match
                                ' wins here, while the day-of-month loop below has no Exit For, so
                                ' there the last matching item stays selected.
                                If item.Tag = sch.DayOfWeek Then
                                    f.cmbDayOfWeek.SelectedItem = item
                                    Exit For
                                End If
                            Next
                            f.dtTime3.Value = sch.DayOfWeek_Time
                            For Each item As RadListDataItem In f.cmbDayOfMonth.Items
                                If item.Tag = sch.DayOfMonth Then
                                    f.cmbDayOfMonth.SelectedItem = item
                                End If
                            Next
                            f.dtTime4.Value = sch.DayOfMonth_Time
                            f.txtXDays.Text = sch.EveryDays
                            f.txtXHours.Text = sch.EveryHours
                            f.txtXMinutes.Text = sch.EveryMinutes
                            ' The date picker gets only the date part and the time picker the full
                            ' value, and on OK the two are recombined. Milliseconds are dropped,
                            ' so 14:30:15.5 comes back as 14:30:15.
                            f.dtDate.Value = New Date(sch.DateTime1.Year, sch.DateTime1.Month, sch.DateTime1.Day)
                            f.dtTime.Value = New Date(sch.DateTime1.Year, sch.DateTime1.Month, sch.DateTime1.Day, sch.DateTime1.Hour, sch.DateTime1.Minute, sch.DateTime1.Second)
                            ' Each report ID is looked up in Settings1.Reports and adds one
                            ' summary line; IDs whose report no longer exists are skipped.
                            If sch.ReportIDs IsNot Nothing Then
                                Dim txt As String = ""
                                For Each item As String In sch.ReportIDs
                                    Dim Rp As SettingsClass.ReportClass = _Settings.Settings1.Reports.Find(Function(m) m.ID = item)
                                    If Rp IsNot Nothing Then
                                        txt &= "Start time: " & Rp.StartDateTime & ". End time: " & Rp.EndDateTime & ". Sent: " & Rp.SentNumString & vbNewLine
                                    End If
                                Next
                                f.txtReports.Text = txt
                            End If
                            ' DateTime1 is rebuilt from the two pickers before
                            ' ApplySchedulerToItem copies the rest of the dialog into the bound
                            ' task object itself. RefreshScheduler then redraws the grid with the
                            ' new values.
                            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                sch.DateTime1 = New Date(f.dtDate.Value.Year, f.dtDate.Value.Month, f.dtDate.Value.Day, f.dtTime.Value.Hour, f.dtTime.Value.Minute, f.dtTime.Value.Second)
                                f.ApplySchedulerToItem(sch)
                                Me.RefreshScheduler()
                            End If
                        End Using
                    Catch ex As Exception
                        ' Any failure while filling, showing or applying the dialog is logged and
                        ' shown to the user, and the grid is not refreshed.
                        _MainModule.Log.Write(ex)
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
            End Select
        End If
    End Sub


    Private Sub LWScheduler_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles LWScheduler.CellDoubleClick
        ' Called without FromMenu, so double-clicking a completed task opens its report instead of
        ' showing a notice.
        EditSchedule()
    End Sub

    ''' <summary>The message column's colours follow the selection (LWScheduler_CellFormatting), so a click draws the rows again.</summary>
    Private Sub LWScheduler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LWScheduler.Click
        LWScheduler.Invalidate()
    End Sub

    Private Sub btnRemoveSchedule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveSchedule.Click
        ' Each selected task is taken out of Settings1.Scheduler, and the grid is rebuilt once
        ' after all removals.
        If LWScheduler.SelectedRows.Count > 0 Then
            For Each row In LWScheduler.SelectedRows
                Dim sch As SettingsClass.SchedulerClass = row.DataBoundItem
                If sch IsNot Nothing Then
                    _Settings.Settings1.Scheduler.Remove(sch)
                End If
            Next
            RefreshScheduler()
        End If
    End Sub

    Private Sub tmrScheduler_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScheduler.Tick
        ' Only Scheduled tasks are examined, so a task already marked Processing cannot start a
        ' second time. Each case either skips the task with Continue For or falls through to start
        ' it.
        For Each item As SettingsClass.SchedulerClass In _Settings.Settings1.Scheduler.Where(Function(m) m.Status = SettingsClass.SchedulerClass.StatusEnum.Scheduled)
            Select Case item.Type
                Case SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
                    ' A one-off task is due as soon as Now reaches DateTime1.
                    If Now < item.DateTime1 Then Continue For

                Case SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
                    ' A daily task is due in the hour after its set time if it has not run since
                    ' that time today; seconds of the set time are ignored. With "09:30", a tick
                    ' at 09:45 after yesterday's run starts it, a later tick at 09:50 skips it
                    ' because LastExecDateTime (09:45) is past 09:30, and a tick at 10:31 is
                    ' outside the hour. If no tick falls within that hour, that day's run does not
                    ' happen.
                    Dim t As TimeSpan = TimeSpan.Parse(item.EveryDayAt_Time)
                    If Now <= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For
                    If Now >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0).AddHours(1) Then Continue For
                    If item.LastExecDateTime >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For

                Case SettingsClass.SchedulerClass.TypeEnum.Weekly
                    Dim t As TimeSpan = TimeSpan.Parse(item.DayOfWeek_Time)
                    ' Same one-hour window as the daily case, but only on the weekday whose
                    ' enumeration number equals DayOfWeek.
                    If Now.DayOfWeek <> CType(item.DayOfWeek, DayOfWeek) Then Continue For
                    If Now <= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For
                    If Now >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0).AddHours(1) Then Continue For
                    If item.LastExecDateTime >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For

                Case SettingsClass.SchedulerClass.TypeEnum.Monthly
                    Dim t As TimeSpan = TimeSpan.Parse(item.DayOfMonth_Time)
                    ' Same window, only when today's day number equals DayOfMonth, so a DayOfMonth
                    ' of 31 matches only in months that have 31 days.
                    If Now.Day <> item.DayOfMonth Then Continue For
                    If Now <= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For
                    If Now >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0).AddHours(1) Then Continue For
                    If item.LastExecDateTime >= New Date(Now.Year, Now.Month, Now.Day, t.Hours, t.Minutes, 0) Then Continue For

                Case SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
                    ' Interval tasks are due once strictly more than the interval has passed since
                    ' the last start. With EveryMinutes 15 and a start at 10:00, a tick at 10:15
                    ' skips (15 <= 15) and one at 10:16 starts it.
                    If Now.Subtract(item.LastExecDateTime).TotalMinutes <= item.EveryMinutes Then Continue For
                Case SettingsClass.SchedulerClass.TypeEnum.EveryXHours
                    If Now.Subtract(item.LastExecDateTime).TotalHours <= item.EveryHours Then Continue For
                Case SettingsClass.SchedulerClass.TypeEnum.EveryXDays
                    If Now.Subtract(item.LastExecDateTime).TotalDays <= item.EveryDays Then Continue For
                ' Any other type never starts.
                Case Else
                    Continue For
            End Select
            Console.WriteLine("Start task... " & item.ID)
            ' Setting Status and LastExecDateTime before the thread starts keeps the next tick
            ' from starting the task again while DoSend runs, and measures intervals from each
            ' start.
            item.Status = SettingsClass.SchedulerClass.StatusEnum.Processing
            item.LastExecDateTime = Now
            RefreshScheduler()
            Dim thrd As New Thread(AddressOf DoSend)
            thrd.IsBackground = True
            ' DoSend gets a single object array, in this order: message ID, email list ID,
            ' settings IDs, task ID and the only-new-recipients flag; its unpacking must match
            ' this order. Being a background thread, it does not keep the process alive on exit.
            thrd.Start(New Object() {item.MessageID, item.EmailListID, item.SettingsIDs, item.ID, item.OnlyToNewRecipients})
        Next

        'periodical sync unsubscribe
        If _Settings.Settings1.SyncUnsubscribeDelay > 0 Then
            ' A default Date has a hash code of 0, so an unset LastUnsubscribeSync is backdated by
            ' one full delay. This makes the first sync due at once or on a following tick. A
            ' delay of 0 or less turns the timed sync off.
            If LastUnsubscribeSync.GetHashCode = 0 Then LastUnsubscribeSync = Now.AddMinutes(-_Settings.Settings1.SyncUnsubscribeDelay)
            If Now.Subtract(LastUnsubscribeSync).TotalMinutes > _Settings.Settings1.SyncUnsubscribeDelay Then
                _MainModule.Log.Write("SyncUnsubscibed by timer")
                ' This timed call passes False, False, whereas the two sync buttons pass True,
                ' True.
                SyncUnsubscribed(False, False)
            End If
        End If

        If _Settings.Settings1.SyncBouncesDelay > 0 Then
            ' Same start-up rule as the unsubscribe sync; SyncBounces stamps LastBounceSync
            ' itself.
            If LastBounceSync.GetHashCode = 0 Then LastBounceSync = Now.AddMinutes(-_Settings.Settings1.SyncBouncesDelay)
            If Now.Subtract(LastBounceSync).TotalMinutes > _Settings.Settings1.SyncBouncesDelay Then
                _MainModule.Log.Write("SyncBounces by timer")
                SyncBounces()
            End If
        End If

    End Sub

    Private Sub btnScheduleRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScheduleRefresh.Click
        RefreshScheduler()
    End Sub

    ' #### Begin Tray ####

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick, NotifyIcon1.MouseClick
        ' The window comes back in the state it had before going to the tray. Because single
        ' clicks are handled too, one click is enough.
        Me.Visible = True
        Me.WindowState = LastWindowState
        NotifyIcon1.Visible = False
        Me.Activate()
    End Sub
    ' #### End Tray ####

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub chkSMTPWithoutAuth_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs)
    End Sub


    Private Sub chkBounceManual_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs) Handles chkBounceManual.ToggleStateChanged, chkBounceAutomatic.ToggleStateChanged
        ' Both options share this handler. The bounce address box is editable only while the
        ' manual option is checked; CheckState 1 is Checked.
        If chkBounceManual.CheckState = 1 Then
            txtBounceEmail.Enabled = True
        Else
            txtBounceEmail.Enabled = False
        End If
    End Sub

    Private Sub PreviewInOutlook_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewInOutlook.Click, PreviewInOutlook2.Click
        ' The GUID gives each preview its own .eml file in the application data folder, which
        ' SaveCurrentEml fills with the current message.
        Dim path = GetAppDataPath() & "\tmp-preview_" & GetGUID() & ".eml"
        SaveCurrentEml(path)
        ' Process.Start opens the file with whatever program the system associates with .eml;
        ' where none is, the file stays written and the failure is logged.
        Try
            Process.Start(path)
        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    Private Sub PreviewInBrowser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewInBrowser.Click, PreviewInBrowser2.Click
        ' An empty editor is treated as an empty string. Images are embedded before
        ' GeneratePreviewFile writes a file according to the plain-text-only and
        ' disable-plain-text options, and that file is opened with its associated program.
        Dim html As String = Me.HTMLEdit.DocumentHTML
        If html Is Nothing Then html = ""
        html = GetHTMLEmbededImages(html)
        Dim plainText = txtPlainText.Text
        Dim path = GeneratePreviewFile(chkPlainTextOnly.Checked, plainText, html, chkDisablePlainText.Checked)
        Try
            Process.Start(path)
        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub


    Private Sub FrmMain_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed, Me.Disposed
        ' The window keeps its timers (nothing disposes them): a closed or disposed window starts no more scheduled mailings.
        tmrScheduler.Stop()
    End Sub


    ' #### Begin check message modifications & preview ####

    Private Sub FrmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs before the window closes, so the shown message is handled while its editors still
        ' exist.
        CheckAndSaveCurrentMessage()
    End Sub


    Private Sub txtSubject_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSubject.TextChanged
        ' Every editor change sets this flag. btnEditEmail2_Click keeps it across its own change
        ' of txtSubject, and btnRemoveEmail2_Click clears it.
        _MainModule.currentmessageDontSaved = True
    End Sub

    Private Sub chkImportant_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs) Handles chkImportant.ToggleStateChanged, chkDisablePlainText.ToggleStateChanged
        ' Two checkboxes share this handler; chkReturnReceipt has its own below.
        _MainModule.currentmessageDontSaved = True
    End Sub

    Private Sub chkReturnReceipt_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs) Handles chkReturnReceipt.ToggleStateChanged
        _MainModule.currentmessageDontSaved = True
    End Sub
    ' #### End check message modifications ####


    Private Sub HTMLEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles HTMLEdit.Load

    End Sub

    Private Sub HTMLEdit_HTMLChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HTMLEdit.HTMLChanged
        _MainModule.currentmessageDontSaved = True
    End Sub

    Private Sub txtPlainText_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPlainText.TextChanged
        _MainModule.currentmessageDontSaved = True
    End Sub

    ''' <summary>The plain-text part made from the HTML: the body's text, a line per line break and an empty line after each block.</summary>
    Private Sub btnTextFromHTML_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTextFromHTML.Click
        ' rx is a case-insensitive Regex.Replace. For example, "<p>Hi<br>there</p><p>Bye</p>" ends
        ' up as "Hi", "there", an empty line and "Bye".
        Dim rx As Func(Of String, String, String, String) = Function(s, pattern, r) System.Text.RegularExpressions.Regex.Replace(s, pattern, r, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim doc As New HtmlAgilityPack.HtmlDocument
        doc.LoadHtml(HTMLEdit.DocumentHTML)
        ' Uses the body's inner HTML, or the whole document where there is no body. Every
        ' whitespace run, including source line breaks, becomes one space, so only tags decide
        ' where lines break.
        Dim html = rx(If(doc.DocumentNode.SelectSingleNode("//body"), doc.DocumentNode).InnerHtml, "\s+", " ")
        ' br and hr become one LF and the closing block tags two. The result is parsed again so
        ' that InnerText can drop the remaining tags.
        doc.LoadHtml(rx(rx(html, "<(br|hr)\s*/?>", vbLf), "</(p|div|h\d|li|tr|table)>", vbLf & vbLf))
        ' HtmlDecode turns entities such as &amp; into characters, and every line is trimmed.
        Dim lines = Net.WebUtility.HtmlDecode(doc.DocumentNode.InnerText).Split(vbLf).Select(Function(l) l.Trim())
        ' Runs of three or more line breaks shrink to two, leaving at most one empty line between
        ' blocks. The final Trim removes breaks left at either end.
        txtPlainText.Text = rx(String.Join(vbCrLf, lines), "(\r\n){3,}", vbCrLf & vbCrLf).Trim()
    End Sub

    ' #### Begin message list ####
    Private Sub btnNewEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewEmail2.Click
        Using f As New FrmNewMessage
            ' A cancelled dialog adds nothing. Mode 2 with an existing template file takes the
            ' template's HTML; otherwise the new message has empty bodies and a translated
            ' subject.
            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim msg As New MessageClass With {.Subject = GetText("NewMessage", -1), .Body_HTML = "", .Body_Plain = ""}
            ' A template's pictures lie beside its file; PrepareTemplate points the HTML at them.
            If f.NewMode = 2 AndAlso File.Exists(f.TemplatePath) Then msg.Body_HTML = PrepareTemplate(File.ReadAllText(f.TemplatePath), f.TemplatePath)
            AddMessage(msg)
        End Using
    End Sub

    ''' <summary>Keeps Msg under a new ID at the end of the message list and shows it.</summary>
    Private Sub AddMessage(Msg As MessageClass)
        ' Every added message gets a new GUID, even an imported one that already had an ID, so
        ' importing one file twice gives two separate messages. The message file is saved before
        ' the list entry and settings, and the list is refreshed with the new message selected.
        Msg.ID = GetGUID()
        SaveMessage(Msg, Msg.ID)
        Settings1.Messages.Add(New SettingsClass.MessageListClass With {.Created = Now, .ID = Msg.ID, .Subject = Msg.Subject})
        SaveSettings()
        RefreshMessagesList(Msg.ID)
    End Sub

    Private Sub btnSaveEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveEmail2.Click
        SaveCurrentMessageSub(CurrentMessageID)
    End Sub

    ''' <summary>A message is listed by its subject: renaming it changes the saved subject, and an empty name changes nothing.</summary>
    Private Sub btnEditEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditEmail2.Click
        ' Nothing happens when no message is shown.
        Dim item = Settings1.Messages.Find(Function(m) m.ID = CurrentMessageID)
        If item Is Nothing Then Exit Sub
        Using f As New FrmEditEmail
            f.txtName.Text = item.Subject
            ' A name of only spaces is rejected, but an accepted name is stored untrimmed.
            If f.ShowDialog(Me) <> DialogResult.OK OrElse Trim(f.txtName.Text) = "" Then Exit Sub
            ' The message is reloaded from its file, so only the stored subject changes; unsaved
            ' edits in the editor are neither saved nor lost.
            Dim msg = LoadMessage(item.ID)
            msg.Subject = f.txtName.Text
            SaveMessage(msg, item.ID)
            item.Subject = msg.Subject
            SaveSettings()
            ' The combo item is renamed in place rather than rebuilt.
            cmbMessageList.SelectedItem.Text = msg.Subject
            ' The other edits keep their state: saved or not.
            Dim changed = currentmessageDontSaved
            ' Setting txtSubject fires its TextChanged handler, which sets the flag; the next line
            ' restores the earlier value.
            txtSubject.Text = msg.Subject
            currentmessageDontSaved = changed
        End Using
    End Sub

    Private Sub btnRemoveEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveEmail2.Click
        Dim item = Settings1.Messages.Find(Function(m) m.ID = CurrentMessageID)
        ' Nothing is removed unless the user answers Yes.
        If item Is Nothing OrElse MsgBox(GetText("RemoveMessage", -1) & " " & item.Subject, vbYesNo) <> MsgBoxResult.Yes Then Exit Sub
        Settings1.Messages.Remove(item)
        File.Delete(GetMessagePath(item.ID))
        ' Clearing the current ID and the flag keeps the deleted message from being saved back
        ' under its old ID.
        CurrentMessageID = ""
        currentmessageDontSaved = False
        SaveSettings()
        RefreshMessagesList("")
    End Sub

    Private Sub btnImportEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportEmail2.Click
        Using ofd As New OpenFileDialog With {.Filter = "XML (*.xml)|*.xml"}
            If ofd.ShowDialog(Me) = DialogResult.OK Then ImportMessage(ofd.FileName)
        End Using
    End Sub

    Private Sub btnExportEmail2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportEmail2.Click
        Using sfd As New SaveFileDialog With {.Filter = "XML (*.xml)|*.xml"}
            If sfd.ShowDialog(Me) = DialogResult.OK Then ExportMessage(sfd.FileName)
        End Using
    End Sub

    ''' <summary>The shown message as it stands, in the file format of the saved messages.</summary>
    Friend Sub ExportMessage(FileName As String)
        ' Writes the shown message to FileName, with Log passed for any error.
        UniversalGetXMLFromObject_AndSave(CurrentMessage(), Log, FileName)
    End Sub

    ''' <summary>Adds as a new message a file that ExportMessage wrote.</summary>
    Friend Sub ImportMessage(FileName As String)
        Dim msg As New MessageClass
        ' Reads the file into msg, with Log passed for any read error.
        UniversalGetObjectFromXML_AndRead(FileName, msg, Log)
        ' A file that could not be read (its error is logged) gives no message.
        If msg.Subject Is Nothing AndAlso msg.Body_HTML Is Nothing Then
            MsgBox(GetText("Error", -1) & ": " & FileName, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        AddMessage(msg)
    End Sub
    ' #### End message list ####

    Private Sub btnEmailListSync_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEmailListSync.Click, btnSyncUnsubscribes.Click
        ' Both buttons sync with True, True; the timer uses False, False.
        SyncUnsubscribed(True, True)
    End Sub

    Private Sub SyncBounces()
        ' LastBounceSync is stamped both before and after the run, so the next timed run is
        ' counted from the end of this one.
        LastBounceSync = Now
        Try
            If _Settings.Settings1.BounceProfiles IsNot Nothing Then
                For Each item In _Settings.Settings1.BounceProfiles
                    ' Only profiles in automatic mode are processed. A failing profile is logged
                    ' and the rest still run, while the outer catch logs errors from reading the
                    ' profile list.
                    If item.AutoMode Then
                        Try
                            _MainModule.Log.Write("Processing bounces, profile: " & item.Name)
                            _Other.DoProcessBounces(item, True)
                        Catch ex As Exception
                            _MainModule.Log.Write(ex)
                        End Try
                    End If
                Next
            End If
        Catch ex As Exception
            _MainModule.Log.Write(ex)
        End Try
        LastBounceSync = Now
    End Sub
End Class
