''' <summary>
''' Property bag for a script check request, carrying an ID and a language.
''' </summary>
Friend Class VerifierScriptCheckRequestClass
    Public Property ID As String
    Public Property Lang As String
End Class
