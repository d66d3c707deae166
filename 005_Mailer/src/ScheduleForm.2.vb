' Declares one Shared radio group holder field, so every ScheduleForm instance reads the same
' value.
Imports Telerik.WinControls

Public Class ScheduleForm

    Private Shared radioGroup As RadioGroupHolder

End Class
