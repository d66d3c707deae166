''' <summary>
''' Keeps a private item list; each item holds ID, email, log, VerificationState and a string
''' dictionary.
''' </summary>
Public Class ValidatorDataClass
    Private _Items As List(Of ValidatorDataClassItem)

    Public Class ValidatorDataClassItem
        Private _ID As String
        Private _Email As String
        Private _Log As String
        Private _Status As VerificationState
        Private __Data As Dictionary(Of String, String)
    End Class

End Class
