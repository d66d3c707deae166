Imports System.Net.Sockets

Partial Module MainModule

    ''' <summary>
    ''' True when an SMTP server answers (a 2xx greeting) on the given port of the check host.
    ''' The host comes from the environment variable VERIFIER_PORT_CHECK_HOST (default localhost).
    ''' </summary>
    Friend Function CheckPort25(ByVal Port As Integer) As Boolean
        Dim Host As String = Environment.GetEnvironmentVariable("VERIFIER_PORT_CHECK_HOST")
        If Host = "" Then Host = "localhost"
        Try
            Using Client As New TcpClient()
                Dim Connect = Client.BeginConnect(Host, Port, Nothing, Nothing)
                If Not Connect.AsyncWaitHandle.WaitOne(10000) OrElse Not Client.Connected Then Return False
                Client.EndConnect(Connect)
                Client.ReceiveTimeout = 10000
                Dim Greeting As String = New IO.StreamReader(Client.GetStream()).ReadLine()
                Return Greeting IsNot Nothing AndAlso Greeting.StartsWith("2")
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
