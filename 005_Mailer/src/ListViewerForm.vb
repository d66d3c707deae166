Imports common

Partial Public Class ListViewerForm

End Class
