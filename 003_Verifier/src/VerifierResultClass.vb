''' <summary>
''' The outcome of one address's check: its status and the log of the conversation.
''' </summary>
Friend Class VerifierResultClass
    Public Property Status As VerifierEnum
    Public Property Log As String
End Class
