''' <summary>
''' Holds one serializable user record: email, name, raw bytes, running time, build and expiry
''' dates, and activation state.
''' </summary>
<Serializable>
Public Class UserRecord
    Public EMail As String
    Public RunningTime As Integer
    Public UserData As Byte()
    Public UserName As String
    Public MaxBuild As DateTime
    Public Expires As DateTime
    Public State As ActivationStatus
End Class
