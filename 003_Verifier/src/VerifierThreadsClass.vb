''' <summary>
''' Friend keeps this type visible only inside its own assembly.
''' </summary>
Friend Class VerifierThreadsClass
    Private _ID As String
    Private _Email As String
End Class
