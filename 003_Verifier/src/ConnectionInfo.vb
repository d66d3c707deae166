''' <summary>
''' All fields are strings and are Nothing until assigned.
''' </summary>
Friend Class ConnectionInfo
    Private _host As String
    Private _port As String
    Private _userName As String
    Private _password As String
End Class
