Partial Public Class ScheduleForm

    ''' <summary>
    ''' Shared, so every ScheduleForm instance sees this one state, and it outlives each dialog
    ''' within a run.
    ''' </summary>
    Private Shared _radioState As RadioGroupState

    Public Sub New()
        InitializeComponent()
        ' DayOfWeek runs from 0 (Sunday) to 6, so each item shows the localized day name and keeps
        ' its enum number in Tag for ApplySchedulerToItem to read back.
        For d = 0 To 6
            cmbDayOfWeek.Items.Add(New Telerik.WinControls.UI.RadListDataItem(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(CType(d, DayOfWeek))) With {.Tag = d})
        Next
        ' Tag holds the day number itself, so item 0 carries 1 and item 30 carries 31.
        For d = 1 To 31
            cmbDayOfMonth.Items.Add(New Telerik.WinControls.UI.RadListDataItem(CStr(d)) With {.Tag = d})
        Next
        ' Each new form replaces the shared state, so it always refers to the radio buttons of the
        ' most recently constructed dialog.
        _radioState = New RadioGroupState(radioOnceOnly, radioEveryDay, radioEveryWeek, radioEveryMonth, radioEveryXMinutes, radioEveryXHours, radioEveryXDays)
    End Sub

    Private Sub ScheduleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = common.Translations.GetText("Schedule", -1)
        btnCancel.Text = common.Translations.GetText("Cancel", -1)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' On a modal form, setting DialogResult closes it and returns this value to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Writes the schedule chosen in the dialog into Item: its type, and the date, times, days and
    ''' intervals that the scheduler's timer reads for each type.
    ''' </summary>
    Friend Sub ApplySchedulerToItem(Item As SettingsClass.SchedulerClass)
        ' These checks are independent: if no radio is checked, Item.Type keeps its previous
        ' value.
        If radioOnceOnly.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.OnlyOnce
        If radioEveryDay.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryDayAt
        If radioEveryWeek.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.Weekly
        If radioEveryMonth.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.Monthly
        If radioEveryXMinutes.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXMinutes
        If radioEveryXHours.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXHours
        If radioEveryXDays.IsChecked Then Item.Type = SettingsClass.SchedulerClass.TypeEnum.EveryXDays
        ' Takes the calendar day from dtDate and the time of day from dtTime, e.g. that day at
        ' 14:30.
        Item.DateTime1 = dtDate.Value.Date.Add(dtTime.Value.TimeOfDay)
        Item.EveryDayAt_Time = dtTime2.Value.ToString("HH:mm")
        ' Prefers the numeric Tag; otherwise falls back to the index, which is -1 when nothing is
        ' selected.
        Item.DayOfWeek = If(cmbDayOfWeek.SelectedItem IsNot Nothing AndAlso cmbDayOfWeek.SelectedItem.Tag IsNot Nothing, CInt(cmbDayOfWeek.SelectedItem.Tag), cmbDayOfWeek.SelectedIndex)
        Item.DayOfWeek_Time = dtTime3.Value.ToString("HH:mm")
        ' The fallback adds one because index 0 holds day 1; with nothing selected it yields 0.
        Item.DayOfMonth = If(cmbDayOfMonth.SelectedItem IsNot Nothing AndAlso cmbDayOfMonth.SelectedItem.Tag IsNot Nothing, CInt(cmbDayOfMonth.SelectedItem.Tag), cmbDayOfMonth.SelectedIndex + 1)
        Item.DayOfMonth_Time = dtTime4.Value.ToString("HH:mm")
        ' Val reads only a leading number, so "15 min" gives 15, "abc" gives 0 and "2.5" rounds to
        ' 2.
        Item.EveryMinutes = CInt(Val(txtXMinutes.Text))
        Item.EveryHours = CInt(Val(txtXHours.Text))
        Item.EveryDays = CInt(Val(txtXDays.Text))
        ' Applying a schedule always marks the item Scheduled again, whatever its prior status.
        Item.Status = SettingsClass.SchedulerClass.StatusEnum.Scheduled
    End Sub

End Class
