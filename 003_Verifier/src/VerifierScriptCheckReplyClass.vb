''' <summary>
''' Property bag for a script check reply; every field is held as text.
''' </summary>
Friend Class VerifierScriptCheckReplyClass
    Public Property [Error] As String
    Public Property Version As String
    Public Property Status As String
    Public Property FCrDNS As String
End Class
