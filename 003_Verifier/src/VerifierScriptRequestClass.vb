''' <summary>
''' Property bag for a script request naming the target email and the sender details.
''' </summary>
Friend Class VerifierScriptRequestClass
    Public Property ID As String
    Public Property Email As String
    Public Property MailFrom As String
    Public Property EmptyMail As Boolean
End Class
