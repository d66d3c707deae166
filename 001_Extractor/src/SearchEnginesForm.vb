' Imports Aspose.Words and adds a private Boolean loaded field to one part of a partial class.
Imports Aspose.Words

Partial Public Class SearchEnginesForm
    Private loaded As Boolean
End Class
