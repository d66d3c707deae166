''' <summary>
''' Declares an export options form class whose body has no members.
''' </summary>
Public Class ExportOptionsForm


End Class
