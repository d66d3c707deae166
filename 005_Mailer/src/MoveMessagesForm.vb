Imports common
Imports Telerik.WinControls

Partial Public Class MoveMessagesForm

End Class
