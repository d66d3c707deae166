' Declares a string field and a private delegate type that takes a numeric value and a message.
Partial Public Class SpamCheckForm
    Dim s As String

#Region "Methods"
    Private Delegate Sub ScoreChangedHandler(ByVal val As Double, ByVal msg As String)
#End Region

End Class
