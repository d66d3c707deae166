Imports System.Net.Sockets
Imports System.Text

Partial Module MainModule

    ''' <summary>
    ''' The host that the port check and the proxy check connect to: the environment variable
    ''' VERIFIER_PORT_CHECK_HOST, else localhost.
    ''' </summary>
    Private Function CheckHost() As String
        Dim Host As String = Environment.GetEnvironmentVariable("VERIFIER_PORT_CHECK_HOST")
        Return If(Host = "", "localhost", Host)
    End Function

    ''' <summary>
    ''' True when an SMTP server answers (a 2xx greeting) on the given port of the check host.
    ''' </summary>
    Friend Function CheckPort25(ByVal Port As Integer) As Boolean
        Try
            Using Client As New TcpClient()
                If Not ConnectWithin(Client, CheckHost(), Port, 10000) Then Return False
                Return ReadLine(Client.GetStream()).StartsWith("2")
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ConnectWithin(ByVal Client As TcpClient, ByVal Host As String, ByVal Port As Integer, ByVal TimeoutMs As Integer) As Boolean
        Dim Connect = Client.BeginConnect(Host, Port, Nothing, Nothing)
        If Not Connect.AsyncWaitHandle.WaitOne(TimeoutMs) OrElse Not Client.Connected Then Return False
        Client.EndConnect(Connect)
        Client.ReceiveTimeout = TimeoutMs
        Client.SendTimeout = TimeoutMs
        Return True
    End Function

    Private Function ReadLine(ByVal S As NetworkStream) As String
        Dim Line As New StringBuilder
        Do
            Dim B As Integer = S.ReadByte()
            If B < 0 OrElse B = 10 Then Exit Do
            If B <> 13 Then Line.Append(ChrW(B))
        Loop
        Return Line.ToString()
    End Function

    Private Function ReadBytes(ByVal S As NetworkStream, ByVal Count As Integer) As Byte()
        Dim Buffer(Count - 1) As Byte
        Dim Done As Integer = 0
        Do While Done < Count
            Dim N As Integer = S.Read(Buffer, Done, Count - Done)
            If N <= 0 Then Throw New IO.EndOfStreamException()
            Done += N
        Loop
        Return Buffer
    End Function

    ''' <summary>
    ''' Tries a proxy: through it (SOCKS4, SOCKS4A, SOCKS5 or HTTP CONNECT, with its login when it
    ''' has one) a connection to the SMTP port of the check host, which must greet with 2xx.
    ''' </summary>
    Friend Function CheckProxy(ByVal P As SettingsClass.ProxyClass, ByVal Port As Integer, ByVal TimeoutMs As Integer) As Boolean
        Dim Host As String = CheckHost()
        Try
            Using Client As New TcpClient()
                If Not ConnectWithin(Client, P.Address, CInt(Val(P.Port)), TimeoutMs) Then Return False
                Dim S = Client.GetStream()
                Dim HostBytes = Encoding.ASCII.GetBytes(Host)
                Dim Login As String = P.Login & ""
                Dim Password As String = P.Password & ""
                Select Case P.Type
                    Case SettingsClass.ProxyType.Socks5
                        S.Write(If(Login = "", New Byte() {5, 1, 0}, New Byte() {5, 1, 2}), 0, 3)
                        Dim Method = ReadBytes(S, 2)
                        If Method(1) = 2 Then
                            Dim Auth As New List(Of Byte) From {1, CByte(Login.Length)}
                            Auth.AddRange(Encoding.ASCII.GetBytes(Login))
                            Auth.Add(CByte(Password.Length))
                            Auth.AddRange(Encoding.ASCII.GetBytes(Password))
                            S.Write(Auth.ToArray(), 0, Auth.Count)
                            If ReadBytes(S, 2)(1) <> 0 Then Return False
                        ElseIf Method(1) <> 0 Then
                            Return False
                        End If
                        Dim Req As New List(Of Byte) From {5, 1, 0, 3, CByte(HostBytes.Length)}
                        Req.AddRange(HostBytes)
                        Req.AddRange({CByte(Port >> 8), CByte(Port And 255)})
                        S.Write(Req.ToArray(), 0, Req.Count)
                        Dim Reply = ReadBytes(S, 4)
                        If Reply(1) <> 0 Then Return False
                        ' The bound address that ends the reply: IPv4, a name, or IPv6, then the port.
                        Select Case Reply(3)
                            Case 1 : ReadBytes(S, 4 + 2)
                            Case 3 : ReadBytes(S, ReadBytes(S, 1)(0) + 2)
                            Case Else : ReadBytes(S, 16 + 2)
                        End Select
                    Case SettingsClass.ProxyType.Socks4, SettingsClass.ProxyType.Socks4A
                        Dim Req As New List(Of Byte) From {4, 1, CByte(Port >> 8), CByte(Port And 255)}
                        If P.Type = SettingsClass.ProxyType.Socks4 Then
                            Req.AddRange(Net.Dns.GetHostAddresses(Host).First(Function(a) a.AddressFamily = AddressFamily.InterNetwork).GetAddressBytes())
                        Else
                            Req.AddRange({0, 0, 0, 1})
                        End If
                        Req.AddRange(Encoding.ASCII.GetBytes(Login))
                        Req.Add(0)
                        If P.Type = SettingsClass.ProxyType.Socks4A Then
                            Req.AddRange(HostBytes)
                            Req.Add(0)
                        End If
                        S.Write(Req.ToArray(), 0, Req.Count)
                        If ReadBytes(S, 8)(1) <> &H5A Then Return False
                    Case Else
                        Dim Req As String = "CONNECT " & Host & ":" & Port & " HTTP/1.1" & vbCrLf & "Host: " & Host & ":" & Port & vbCrLf
                        If Login <> "" Then Req &= "Proxy-Authorization: Basic " & Convert.ToBase64String(Encoding.ASCII.GetBytes(Login & ":" & Password)) & vbCrLf
                        Dim Bytes = Encoding.ASCII.GetBytes(Req & vbCrLf)
                        S.Write(Bytes, 0, Bytes.Length)
                        If Not ReadLine(S).Contains(" 200") Then Return False
                        Do While ReadLine(S) <> ""
                        Loop
                End Select
                Return ReadLine(S).StartsWith("2")
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The name given in HELO: this computer's full host name.
    ''' </summary>
    Friend Function DetectHELO() As String
        Try
            Return Net.Dns.GetHostEntry(Net.Dns.GetHostName()).HostName
        Catch ex As Exception
            Return Net.Dns.GetHostName()
        End Try
    End Function

    ''' <summary>
    ''' The lists that the verifier reads, made from the comma-separated texts that the settings
    ''' store and the settings window edits (MAIL FROM, black list, temporary domains).
    ''' </summary>
    Friend Sub SettingsListsFromText()
        Settings1.FromEmail_List = SplitList(Settings1.MAILFROM_Str)
        Settings1.BlackList_List = SplitList(Settings1.BlackList_Str)
        Settings1.TemporaryList_List = SplitList(Settings1.TemporaryList_Str)
    End Sub

    Friend Function SplitList(ByVal Text As String) As List(Of String)
        Return (Text & "").Split({",", vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(m) m.Trim()).Where(Function(m) m <> "").ToList()
    End Function

End Module
