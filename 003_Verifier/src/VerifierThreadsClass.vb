''' <summary>
''' Pairs a string ID with an email address, nothing more.
''' </summary>
Friend Class VerifierThreadsClass
    Public Property ID As String
    Public Property Email As String
End Class
