Partial Public Class ScheduleForm

    ''' <summary>
    ''' Shared, so every ScheduleForm instance sees this one state, and it outlives each dialog
    ''' within a run.
    ''' </summary>
    Private Shared _radioState As RadioGroupState

End Class
