Imports System.Windows.Forms
Imports Xunit
Imports _Mailer_

''' <summary>
''' The Scheduler page: adding, editing and removing scheduled mailings, and the timer that starts them.
''' </summary>
Public Class SchedulerTests

    Private Shared Function Item(Type As SettingsClass.SchedulerClass.TypeEnum, Due As Boolean) As SettingsClass.SchedulerClass
        Dim s = _Settings.Settings1
        Dim i As New SettingsClass.SchedulerClass With {.Type = Type, .ID = common.GetGUID(), .MessageID = s.LastMessageID,
            .EmailListID = _SQL.GetEmailLists().Single(Function(l) l.Name = "Three").ID, .SettingsIDs = New List(Of String) From {s.SMTPSettings.Single().ID},
            .EveryDayAt_Time = "00:00", .DayOfWeek_Time = Now.ToString("HH:mm"), .DayOfMonth_Time = Now.ToString("HH:mm"), .LastExecDateTime = Now.AddDays(-10)}
        Select Case Type
            Case SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
                i.DateTime1 = If(Due, Now.AddMinutes(-1), Now.AddHours(1))
            Case SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
                i.EveryDayAt_Time = If(Due, Now, Now.AddHours(2)).ToString("HH:mm")
            Case SettingsClass.SchedulerClass.TypeEnum.Weekly
                i.DayOfWeek = If(Due, Now.DayOfWeek, (Now.DayOfWeek + 1) Mod 7)
            Case SettingsClass.SchedulerClass.TypeEnum.Monthly
                i.DayOfMonth = If(Due, Now.Day, Now.Day Mod 28 + 1)
            Case SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
                i.EveryMinutes = 10
                i.LastExecDateTime = Now.AddMinutes(If(Due, -11, -5))
            Case SettingsClass.SchedulerClass.TypeEnum.EveryXHours
                i.EveryHours = 2
                i.LastExecDateTime = Now.AddHours(If(Due, -3, -1))
            Case SettingsClass.SchedulerClass.TypeEnum.EveryXDays
                i.EveryDays = 2
                i.LastExecDateTime = Now.AddDays(If(Due, -3, -1))
        End Select
        Return i
    End Function

    <Fact>
    Public Sub TimerStartsEachTypeWhenDueSendsItAndMovesItOn()
        Dim f = SendingTests.OpenMailer(3)
        Try
            Dim types = [Enum].GetValues(GetType(SettingsClass.SchedulerClass.TypeEnum)).Cast(Of SettingsClass.SchedulerClass.TypeEnum).ToList()
            Dim due = types.Select(Function(t) Item(t, True)).ToList()
            Dim notDue = types.Select(Function(t) Item(t, False)).ToList()
            Dim before = notDue.Select(Function(i) i.LastExecDateTime).ToList()
            Dim start = Now.AddSeconds(-1)
            _Settings.Settings1.Scheduler.AddRange(due.Concat(notDue))

            Dialogs.WaitUntil(Function() due.All(Function(i) i.ReportIDs IsNot Nothing AndAlso i.Status <> SettingsClass.SchedulerClass.StatusEnum.Processing), 60)
            Dialogs.WaitUntil(Function() SendingTests.Server.Count() = 3 * types.Count)
            For Each i In due
                Assert.True(i.LastExecDateTime >= start, i.Type.ToString())
                Assert.Equal(If(i.Type = SettingsClass.SchedulerClass.TypeEnum.OnlyOnce, SettingsClass.SchedulerClass.StatusEnum.Completed, SettingsClass.SchedulerClass.StatusEnum.Scheduled), i.Status)
                Dim rep = _Settings.Settings1.Reports.Single(Function(r) r.ID = i.ReportIDs.Single())
                Assert.Equal(3, rep.SentNum)
            Next
            For n = 0 To notDue.Count - 1
                Assert.Equal(SettingsClass.SchedulerClass.StatusEnum.Scheduled, notDue(n).Status)
                Assert.Null(notDue(n).ReportIDs)
                Assert.Equal(before(n), notDue(n).LastExecDateTime)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddEditAndRemoveAScheduledMailing()
        Dim f = SendingTests.OpenMailer(3)
        ' The timer has its own test; here it would send the new schedule after the test ends.
        f.tmrScheduler.Stop()
        Try
            Dim s = _Settings.Settings1
            Using d As New Dialogs
                d.Answer(Of FrmSchedulerTip)(Sub(t)
                                                 t.chkDoNotShowSchedulerTip.Checked = True
                                                 t.btnOK.PerformClick()
                                             End Sub)
                d.Answer(Of ScheduleForm)(Sub(sf)
                                              Assert.Equal("Three", sf.lblRecipients.Text)
                                              sf.radioEveryXMinutes.IsChecked = True
                                              sf.txtXMinutes.Text = "15"
                                              sf.btnOK.PerformClick()
                                          End Sub)
                f.btnSchedule.PerformClick()
                Assert.True(d.Done)
            End Using
            Assert.True(s.DoNotShowSchedulerTip)
            Dim sch = s.Scheduler.Single()
            Assert.Equal(SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes, sch.Type)
            Assert.Equal(15, sch.EveryMinutes)
            Assert.Equal(_SQL.GetEmailLists().Single(Function(l) l.Name = "Three").ID, sch.EmailListID)
            Assert.Equal({s.SMTPSettings.Single().ID}, sch.SettingsIDs)

            f.MainTab.SelectedPage = f.pageScheduler
            f.LWScheduler.Rows(0).IsSelected = True
            Using d As New Dialogs
                d.Answer(Of ScheduleForm)(Sub(sf)
                                              Assert.True(sf.radioEveryXMinutes.IsChecked)
                                              Assert.Equal("15", sf.txtXMinutes.Text)
                                              sf.radioEveryDay.IsChecked = True
                                              sf.dtTime2.Value = Today.AddHours(9.5)
                                              sf.btnOK.PerformClick()
                                          End Sub)
                f.btnEditSchedule.PerformClick()
                Assert.True(d.Done)
            End Using
            Assert.Equal(SettingsClass.SchedulerClass.TypeEnum.EveryDayAt, sch.Type)
            Assert.Equal("09:30", sch.EveryDayAt_Time)

            f.LWScheduler.Rows(0).IsSelected = True
            f.btnRemoveSchedule.PerformClick()
            Assert.Empty(s.Scheduler)
            Assert.Equal(0, f.LWScheduler.Rows.Count)
        Finally
            f.Close()
        End Try
    End Sub

End Class
