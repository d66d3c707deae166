Partial Public Class ScheduleForm

    ''' <summary>
    ''' Shared, so every ScheduleForm instance sees this one state, and it outlives each dialog
    ''' within a run.
    ''' </summary>
    Private Shared _radioState As RadioGroupState

    ''' <summary>
    ''' Writes the schedule chosen in the dialog into Item: its type, and the date, times, days and
    ''' intervals that the scheduler's timer reads for each type.
    ''' </summary>
    Friend Sub ApplySchedulerToItem(Item As SettingsClass.SchedulerClass)
        If radioOnceOnly.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
        If radioEveryDay.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
        If radioEveryWeek.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.Weekly
        If radioEveryMonth.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.Monthly
        If radioEveryXMinutes.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
        If radioEveryXHours.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXHours
        If radioEveryXDays.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXDays
        Item.DateTime1 = dtDate.Value.Date.Add(dtTime.Value.TimeOfDay)
        Item.EveryDayAt_Time = dtTime2.Value.ToString("HH:mm")
        Item.DayOfWeek = If(cmbDayOfWeek.SelectedItem IsNot Nothing AndAlso cmbDayOfWeek.SelectedItem.Tag IsNot Nothing, CInt(cmbDayOfWeek.SelectedItem.Tag), cmbDayOfWeek.SelectedIndex)
        Item.DayOfWeek_Time = dtTime3.Value.ToString("HH:mm")
        Item.DayOfMonth = If(cmbDayOfMonth.SelectedItem IsNot Nothing AndAlso cmbDayOfMonth.SelectedItem.Tag IsNot Nothing, CInt(cmbDayOfMonth.SelectedItem.Tag), cmbDayOfMonth.SelectedIndex + 1)
        Item.DayOfMonth_Time = dtTime4.Value.ToString("HH:mm")
        Item.EveryMinutes = CInt(Val(txtXMinutes.Text))
        Item.EveryHours = CInt(Val(txtXHours.Text))
        Item.EveryDays = CInt(Val(txtXDays.Text))
        Item.Status = SettingsClass.SchedulerClass.StatusEnum.Scheduled
    End Sub

End Class
