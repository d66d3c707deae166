' Declares ScheduleDialog with one shared RadioGroupHolder field.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports common.ControlsHelper

Public Class ScheduleDialog

	''' <summary>
	''' Shared, so every ScheduleDialog instance reads and writes this same holder.
	''' </summary>
	Private Shared radioGroup As RadioGroupHolder

End Class
