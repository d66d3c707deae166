' Runs the mailing and reporting parts of the main form. DoSend works on a background thread and
' takes a five-element object array: message ID, list ID, profile IDs, a scheduler entry ID or
' Nothing, and the new-recipients flag. It loads the recipients, registers a report, and spreads
' the recipients over the chosen SMTP profiles, with per-profile pauses and batched tasks. It then
' updates the matching scheduler entry. The shared ProcessSending flag links this worker to
' Timer1_Tick, and Settings1.Reports is locked with SyncLock wherever entries are added or
' removed.
Imports System.Data.SQLite
Imports System.Threading
Imports HtmlAgilityPack
Imports MimeKit
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports Application = System.Windows.Forms.Application
Imports DataFormats = System.Windows.Forms.DataFormats
Imports DragEventArgs = System.Windows.Forms.DragEventArgs

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Must run off the UI thread, because it sleeps and blocks on tasks; UI work goes through
    ''' BeginInvoke. ProcessSending stays True for the whole run, and Timer1_Tick reads it to lock
    ''' the start button.
    ''' </summary>
    Private Sub DoSend(obj As Object)
        m_Terminate_Sending = False
        ProcessSending = True
        Dim Report As New SettingsClass.ReportClass()

        Dim MessageID = CType(obj(0), String)
        Dim EmailListID = CType(obj(1), String)
        Dim SettingIDs = CType(obj(2), List(Of String))
        Dim REportID = common.Module1.GetGUID()
        Dim StringParam As String = ""
        ' A non-empty StringParam means a scheduler run. It is later matched against
        ' Settings1.Scheduler IDs and also suppresses the "no new recipients" message box.
        If obj(3) IsNot Nothing Then StringParam = CType(obj(3), String)
        Dim OnlySendToNewRecipients = CType(obj(4), Boolean)

        Try

            ' *** Get Message
            Dim mess = Settings1.Messages.Find(Function(m) m.ID = MessageID)

            ' *** Get List
            Dim ListName = ""
            ' In new-recipients mode the message ID is passed as the list name, so the load is
            ' keyed to this message; otherwise an empty name is passed.
            If OnlySendToNewRecipients Then
                ListName = MessageID
            End If
            Dim Lst = _SQL.LoadEmailList(CInt(EmailListID), True, ListName)


            '*** DEMO
            If (IsDemo()) Then
                ' Copies indices 0 through 100 inclusive, so a demo run keeps the first 101
                ' entries of a longer list.
                If Lst.Items.Count > 100 Then
                    Dim Lst2 As New EmailListClass()
                    For i = 0 To 100
                        Lst2.Items.Add(Lst.Items(i))
                    Next
                    Lst = Lst2
                End If
            End If
            '*** END DEMO

            ' *** Check new recipients
            If OnlySendToNewRecipients Then
                ' Only manual runs report an empty result to the user, and they stop before any
                ' report is created. Scheduled runs continue with zero recipients.
                If StringParam = "" Then
                    If Lst.Items.Count = 0 Then
                        BeginInvoke(Sub()
                                        MsgBox("No new recipients", MsgBoxStyle.Information)
                                    End Sub)
                        ProcessSending = False
                        Exit Sub
                    End If
                End If
            End If

            ' *** Settings
            Dim SMTPSettings As New List(Of SettingsClass.SMTPSettingsClass)
            ' Keeps the profiles in the order of SettingIDs. Any ID with no matching profile is
            ' simply left out.
            For Each Item In SettingIDs
                Try
                    For Each SettingItem In Settings1.SMTPSettings
                        If SettingItem.ID = Item Then SMTPSettings.Add(SettingItem)
                    Next

                Catch
                End Try
            Next

            Report.Processing = True
            Report.EmailListID = Val(EmailListID)
            Report.ID = REportID
            Report.MessageID = MessageID
            Report.StartDateTime = Now
            If IsDemo() = True Then
                Report.Subject = "*DEMO* " & mess.Subject
            Else
                Report.Subject = mess.Subject
            End If

            Report.TotalNum = Lst.Items.Count
            ' The list may be Nothing on first use. The lock pairs with the one in
            ' btnRemoveReport, because the grid can remove reports while this thread adds one.
            If Settings1.Reports Is Nothing Then Settings1.Reports = New List(Of SettingsClass.ReportClass)
            SyncLock Settings1.Reports
                Settings1.Reports.Add(Report)
            End SyncLock
            ' Each profile's packet counter starts from zero on every run, so a pause left over
            ' from an earlier mailing is not carried into this one.
            For Each search In SMTPSettings
                search.tmpPacketsNumProcessed = 0  ' reset on start
            Next

            ' *** plus number of mailing
            _SQL.PlusOneMailing(CInt(Report.EmailListID))

            Dim cts As New System.Threading.CancellationTokenSource

            Dim tasks As New List(Of Task)
            Dim rndclass As New Random

            ' Recipients are queued in list order. Each gets its own try block, so one failing
            ' item is logged and the loop moves on.
            For Each Item As EmailListClass.EmailListItem In Lst.Items

                Try

                    ' *** Background mixing of sending profiles
                    Dim randomSettingNum As Integer
                    ' Next(Count) returns 0 to Count-1. For example, with three profiles each
                    ' recipient goes to profile 0, 1 or 2 at random.
                    If SMTPSettings.Count > 1 Then
                        randomSettingNum = rndclass.Next(SMTPSettings.Count)
                    Else
                        randomSettingNum = 0
                    End If

                    ' ***  Tread packet send
                    If SMTPSettings(randomSettingNum).SendPacketNum > 0 Then
                        SMTPSettings(randomSettingNum).tmpPacketsNumProcessed += 1

                        If SMTPSettings(randomSettingNum).tmpPacketsNumProcessed >= SMTPSettings(randomSettingNum).SendPacketNum Then
                            SMTPSettings(randomSettingNum).tmpPacketsNumProcessed = 0
                            Thread.Sleep(New TimeSpan(SMTPSettings(randomSettingNum).SendIntervalHours, SMTPSettings(randomSettingNum).SendIntervalMinutes, SMTPSettings(randomSettingNum).SendIntervalSeconds))
                            ' The stop flag is checked right after a long sleep, so a stop
                            ' requested during the pause takes effect before more items are
                            ' queued.
                            If m_Terminate_Sending Then
                                Exit For
                            End If
                        End If
                    End If

                    ' Each recipient is sent on its own task, and all tasks share the same report
                    ' ID and profile list. The returned object is only there to fit the Function
                    ' lambda.
                    tasks.Add(Task.Factory.StartNew(Function()
                                                        DoSingleSend(Item, MessageID, REportID, SMTPSettings, randomSettingNum, StringParam, OnlySendToNewRecipients)
                                                        Return New Object()
                                                    End Function, cts.Token))

                    ' Tasks run in batches. The batch size is the ConnectionsNum of the profile
                    ' chosen for this item. For example, with ConnectionsNum 5, after five tasks
                    ' are queued the loop waits for all of them and clears the list, so the count
                    ' restarts at 1.
                    If tasks.Count Mod SMTPSettings(randomSettingNum).ConnectionsNum = 0 Then
                        If m_Terminate_Sending Then Exit For
                        Task.WaitAll(tasks.ToArray, cts.Token)
                        tasks.Clear()
                    End If

                    If m_Terminate_Sending Then
                        Exit For
                    End If

                Catch ex As Exception
                    Log.Write(ex)
                End Try

            Next
            ' Waits for the last, partial batch. It also covers an early exit, so no send is still
            ' running when the end time is stamped.
            Task.WaitAll(tasks.ToArray)

            ' ************************* END
            Report.EndDateTime = Now

            Try
                ' Reports TotalNum, the number of recipients loaded, not a count of successful
                ' sends. Errors here are logged and do not affect the report.
                common.Module1.SendStats(Settings1.Login, Settings1.Password, Log, common.StatsTypeEnum.EmailsSent, Report.TotalNum, "")
            Catch ex As Exception
                Log.Write(ex)
            End Try

        Catch ex As Exception
            Log.Write(ex)
        End Try

        ' Set after the outer try block, so the report leaves the processing state even when the
        ' run failed part-way.
        Report.Processing = False

        ' *** Set Scheduler status
        If StringParam <> "" Then
            ' A one-time entry is marked completed and a recurring one goes back to scheduled.
            ' Either way the new report ID is appended to its history. A refresh of the scheduler
            ' view is posted for each entry in the list.
            For Each sc In Settings1.Scheduler
                If sc.ID = StringParam Then
                    If sc.Type = SettingsClass.SchedulerClass.TypeEnum.OnlyOnce Then
                        sc.Status = SettingsClass.SchedulerClass.StatusEnum.Completed
                    Else
                        sc.Status = SettingsClass.SchedulerClass.StatusEnum.Scheduled
                    End If
                    If sc.ReportIDs Is Nothing Then sc.ReportIDs = New List(Of String)
                    sc.ReportIDs.Add(Report.ID)
                End If

                BeginInvoke(Sub()
                                RefreshScheduler()
                            End Sub)
            Next
        End If

        ' Cleared last, so Timer1_Tick re-enables the start button only after the scheduler entry
        ' has been updated.
        ProcessSending = False


    End Sub

    ''' <summary>
    ''' Returns True when the purchase dialog was shown. The shown callers ignore the result, so a
    ''' demo user can still go on after closing it.
    ''' </summary>
    Private Function ShowNag() As Boolean
        If IsDemo() Then

            Using frm As New PurchaseForm
                frm.ShowDialog(Me)
            End Using

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The tool is in trial mode unless this PC has at least one sender (single computer or single server)
    ''' license. It is checked again on every call.
    ''' </summary>
    Friend Function IsDemo() As Boolean
        ' The query is run again on every call, so a license added at runtime takes effect at
        ' once. Zero matching licenses means demo mode.
        Dim licenses = From m In Settings1.LicensesThisPC
                       Where m.Type = common.AccountReplyClass.LicenseTypeEnum.EmailSenderSingleComputer OrElse m.Type = common.AccountReplyClass.LicenseTypeEnum.EmailSenderSingleServer

        If licenses.Count = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Pending edits to the current message are saved before the worker starts. The settings IDs
    ''' come from whichever selector batch mode shows, and Nothing in the fourth slot marks this as
    ''' a manual run.
    ''' </summary>
    Private Sub btnStartMailing_Click(sender As Object, e As EventArgs) Handles btnStartSending.Click
        ShowNag()
        If currentmessageDontSaved Then
            SaveCurrentMessageSub(CurrentMessageID)
        End If

        Dim MessageID = CStr(cmbSendingMessage.SelectedItem.Tag)
        Dim EmailListID = CStr(cmbSendingEmailList.SelectedItem.Tag)
        Dim SettingIDs As New List(Of String)
        Dim OnlySendToNewRecipients As Boolean = False


        OnlySendToNewRecipients = chkOnlyNewSubscribers.Checked

        If chkBatchMode.Checked = False Then
            SettingIDs.Add(CStr(cmbSendingSettings.SelectedItem.Tag))
        Else
            For Each CheckedItem In cmbSendingSettingsChecked.CheckedItems
                SettingIDs.Add(CStr(CheckedItem.Tag))
            Next
        End If


        ' A background thread, so an active mailing does not keep the process alive after the form
        ' closes.
        Dim t = New Thread(AddressOf DoSend) With {.IsBackground = True}
        t.Start(New Object() {MessageID, EmailListID, SettingIDs, Nothing, OnlySendToNewRecipients})

    End Sub

    ''' <summary>
    ''' While sending, the start button stays disabled. The report grid refreshes once the counter
    ''' passes 10, which is every eleventh tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ProcessSending Then
            ReportUpdateTick += 1
            If btnStartSending.Enabled Then btnStartSending.Enabled = False
            If ReportUpdateTick > 10 Then
                ReportUpdateTick = 0
                RefreshReports()
            End If
        Else
            ReportUpdateTick = 0
            If btnStartSending.Enabled = False Then btnStartSending.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reports still being processed are skipped, so a running mailing keeps its report. Removed
    ''' rows are deleted from the database and from the in-memory list under the same lock DoSend
    ''' uses.
    ''' </summary>
    Private Sub btnRemoveReport_Click(sender As Object, e As EventArgs) Handles btnRemoveReport.Click

        If LWReports.SelectedRows.Count > 0 Then
            For Each row In LWReports.SelectedRows
                Dim rep As SettingsClass.ReportClass = row.DataBoundItem
                If Not rep.Processing Then

                    If rep IsNot Nothing Then
                        _SQL.RemoveReportFromDB(rep.ID)

                        SyncLock Settings1.Reports
                            Settings1.Reports.Remove(rep)
                        End SyncLock
                    End If
                End If
            Next

            RefreshReports()
        End If
    End Sub


    Private Sub btnReportsRefresh_Click(sender As Object, e As EventArgs) Handles btnReportsRefresh.Click
        RefreshReports()
    End Sub

    Private Sub LWReports_CellDoubleClick(sender As Object, e As GridViewCellEventArgs) Handles LWReports.CellDoubleClick
        Dim item As SettingsClass.ReportClass = TryCast(e.Row.DataBoundItem, SettingsClass.ReportClass)
        If item IsNot Nothing Then
            Using frm As New FrmReportEmails
                frm.ReportID = item.ID
                frm.ReportName = item.Name
                frm.ShowDialog(Me)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Only the first selected row is saved, even when several rows are selected.
    ''' </summary>
    Private Sub btnSaveReport_Click(sender As Object, e As EventArgs) Handles btnSaveReport.Click
        If LWReports.SelectedRows.Count = 0 Then Exit Sub
        SaveReportButtonClick(TryCast(LWReports.SelectedRows(0).DataBoundItem, SettingsClass.ReportClass))
    End Sub


    ''' <summary>
    ''' Shows one selector and its label and hides the other. This matches which control
    ''' btnStartMailing_Click and btnSchedule_Click read for the settings IDs.
    ''' </summary>
    Private Sub chkBatchMode_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkBatchMode.ToggleStateChanged
        If chkBatchMode.Checked = True Then
            cmbSendingSettings.Visible = False
            RadLabel29.Visible = False

            cmbSendingSettingsChecked.Visible = True
            RadLabel4.Visible = True
        Else
            cmbSendingSettingsChecked.Visible = False
            RadLabel4.Visible = False

            cmbSendingSettings.Visible = True
            RadLabel29.Visible = True
        End If
    End Sub

    Private Sub MainTab_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the full list of checked profile IDs on every check change and passes it to the
    ''' info display.
    ''' </summary>
    Private Sub cmbSendingSettingsChecked_ItemCheckedChanged(sender As Object, e As Telerik.WinControls.UI.RadCheckedListDataItemEventArgs) Handles cmbSendingSettingsChecked.ItemCheckedChanged

        Dim tmpSettingsIDs As New List(Of String)
        For Each CheckedItem In cmbSendingSettingsChecked.CheckedItems
            tmpSettingsIDs.Add(CStr(CheckedItem.Tag))
        Next

        RefreshSending_SettingsInfo(tmpSettingsIDs)

    End Sub

    ''' <summary>
    ''' Changing the charset marks the message as unsaved, so the next start saves it first.
    ''' </summary>
    Private Sub cmbCharset_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles cmbCharset.SelectedIndexChanged

        currentmessageDontSaved = True

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnMessagePreview3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnSpamAssassinCheck_Click(sender As Object, e As System.EventArgs) Handles btnSpamAssassinCheck.Click

        ' A GUID in the file name gives each check its own .eml file in the application data
        ' folder, and the dialog receives that path.
        Dim fn = common.Module1.GetAppDataPath() & "\tmp-sa-check_" & common.Module1.GetGUID & ".eml"
        SaveCurrentEml(fn)

        Using frm As New FrmSpamCheck
            frm.EmlFile = fn
            frm.ShowDialog(Me)
        End Using

    End Sub

    Private Sub btnMailTesterCheck_Click(sender As Object, e As System.EventArgs) Handles btnMailTesterCheck.Click
        ' Int(Rnd() * 1000000) gives a number from 0 to 999999 that makes each test address
        ' unique.
        Dim NewT = CStr(Int(Rnd() * 1000000))

        Dim NewStr = Settings1.Login
        NewStr = NewStr.Replace("@", "")
        NewStr = NewStr.Replace(".", "")
        NewStr = NewStr.Replace(",", "")
        NewStr = NewStr.Replace(";", "")
        NewStr = NewStr.Replace(" ", "")
        If Len(NewStr) > 12 Then NewStr = Mid(NewStr, 1, 12)

        Dim EmailForTest = "zalveno-" & NewStr & "-" & NewT & "@srv1.mail-tester.com"

        ' The test needs at least one sending profile. Without one, the user is sent to the
        ' settings page.
        If Settings1.SMTPSettings Is Nothing OrElse Settings1.SMTPSettings.Count = 0 Then
            MsgBox(common.Translations.GetText("MailTesterTip2", -1), MsgBoxStyle.Exclamation)
            MainTab.SelectedPage = pageSettings
            Exit Sub
        End If

        ' *** Show choose SMTP
        Using frm As New FrmChooseSMTP
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim GuidSMTP As String = CStr(frm.cmbSMTP.SelectedItem.Tag)
                Dim SelectedSMTP As SettingsClass.SMTPSettingsClass = Nothing
                ' The profile is found by the ID stored in the chooser's Tag. If no ID matches,
                ' nothing is sent.
                For Each item In Settings1.SMTPSettings
                    If item.ID = GuidSMTP Then SelectedSMTP = item : Exit For
                Next

                ' *** Send email 
                If SelectedSMTP IsNot Nothing Then
                    ' The test recipient data keeps its other fields and only the address is
                    ' replaced. The send runs on a background thread with the current message.
                    Dim NewEmailAddress = GetEmailTestData()
                    NewEmailAddress.Email = EmailForTest
                    Dim t = New Thread(AddressOf SendTestEmail_MT) With {.IsBackground = True}
                    t.Start(New Object() {NewEmailAddress, CurrentMessageID, SelectedSMTP})
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Selection changes are ignored during form load, when nothing is selected, or when the item
    ''' carries no ID.
    ''' </summary>
    Private Sub cmbMessageList_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles cmbMessageList.SelectedIndexChanged
        If LoadingForm = True Then Exit Sub
        If cmbMessageList.SelectedItem Is Nothing Then Exit Sub

        Dim tmpID = CStr(cmbMessageList.SelectedItem.Tag)
        If tmpID = "" Then Exit Sub

        LoadShowMessage(tmpID)

    End Sub

    ''' <summary>
    ''' The list ID is stored as text in the Tag and converted to an integer for loading.
    ''' </summary>
    Private Sub cmbList2_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles cmbList2.SelectedIndexChanged

        If LoadingForm = True Then Exit Sub
        If cmbList2.SelectedItem Is Nothing Then Exit Sub

        Dim tmpID = CStr(cmbList2.SelectedItem.Tag)
        If tmpID = "" Then Exit Sub

        LoadShowList(CInt(tmpID))

    End Sub


    Private Sub cmbSMTPServers2_SelectedIndexChanged_1(sender As Object, e As PositionChangedEventArgs) Handles cmbSMTPServers2.SelectedIndexChanged
        If LoadingForm = True Then Exit Sub
        If cmbSMTPServers2.SelectedItem Is Nothing Then Exit Sub

        Dim tmpID = CStr(cmbSMTPServers2.SelectedItem.Tag)
        If tmpID = "" Then Exit Sub

        ShowSMTPServer(tmpID)
    End Sub


    ''' <summary>
    ''' The profile names are collected only for display in the schedule dialog, while the IDs are
    ''' stored on the entry.
    ''' </summary>
    Private Sub btnSchedule_Click(sender As Object, e As EventArgs) Handles btnSchedule.Click

        ShowNag()
        If Not Settings1.DoNotShowSchedulerTip Then
            Using frm As New FrmSchedulerTip
                frm.ShowDialog(Me)
            End Using
        End If

        Dim MessageID As String = CStr(cmbSendingMessage.SelectedItem.Tag)
        Dim EmailListID As String = CStr(cmbSendingEmailList.SelectedItem.Tag)
        Dim SettingIDs As New List(Of String)

        Dim SettingNames As String = ""
        If chkBatchMode.Checked = False Then
            SettingIDs.Add(CStr(cmbSendingSettings.SelectedItem.Tag))
            SettingNames = cmbSendingSettings.SelectedItem.Text
        Else
            For Each CheckedItem In cmbSendingSettingsChecked.CheckedItems
                SettingIDs.Add(CStr(CheckedItem.Tag))
                SettingNames &= CheckedItem.Text & ", "
            Next
            ' Removes the trailing separator; for example, "A, B, " becomes "A, B".
            If SettingNames.EndsWith(", ") Then SettingNames = SettingNames.TrimEnd(" "c).TrimEnd(","c)
        End If

        Using frm As New ScheduleForm
            frm.lblMessage.Text = cmbSendingMessage.SelectedItem.Text

            frm.lblRecipients.Text = cmbSendingEmailList.SelectedItem.Text
            frm.lblProfile.Text = SettingNames

            frm.radioOnceOnly.IsChecked = True

            If chkOnlyNewSubscribers.Checked Then
                frm.RadLabel5.Text = common.Translations.GetText("Yes", -1)
            Else
                frm.RadLabel5.Text = common.Translations.GetText("No", -1)
            End If

            ' Defaults the date to today at midnight and all four time pickers to the current
            ' time, to the second. The repeat fields are prefilled with 30 days, 24 hours and 60
            ' minutes.
            frm.dtDate.Value = New DateTime(Now.Year, Now.Month, Now.Day)
            frm.dtTime.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            frm.dtTime2.Value = frm.dtTime.Value
            frm.dtTime3.Value = frm.dtTime.Value
            frm.dtTime4.Value = frm.dtTime.Value

            frm.cmbDayOfMonth.SelectedIndex = 0
            frm.cmbDayOfWeek.SelectedIndex = 0

            frm.txtXDays.Text = 30
            frm.txtXHours.Text = 24
            frm.txtXMinutes.Text = 60

            If frm.ShowDialog(Me) = DialogResult.OK Then

                If Settings1.Scheduler Is Nothing Then Settings1.Scheduler = New List(Of SettingsClass.SchedulerClass)

                Dim newitem As New SettingsClass.SchedulerClass()
                ' The dialog applies the timing fields first, and the sending choices are then
                ' copied from the main form. The new GUID is the ID that DoSend compares with its
                ' fourth argument when it updates the entry's status.
                frm.ApplySchedulerToItem(newitem)
                newitem.EmailListID = CInt(EmailListID)
                newitem.MessageID = MessageID
                newitem.SettingsIDs = SettingIDs

                newitem.ID = common.Module1.GetGUID()
                If chkOnlyNewSubscribers.Checked Then
                    newitem.OnlyToNewRecipients = True
                Else
                    newitem.OnlyToNewRecipients = False
                End If

                Settings1.Scheduler.Add(newitem)

                MsgBox(common.Translations.GetText("MailingScheduled", -1), MsgBoxStyle.Information)

            End If

        End Using
    End Sub

End Class
