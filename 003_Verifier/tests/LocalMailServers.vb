Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Xunit

''' <summary>
''' DNS and SMTP on this machine for the verification tests: Debian's dnsmasq answers for the
''' test domains (good.test and catchall.test have an MX pointing at 127.0.0.1, any other .test
''' name does not exist), and a small SMTP listener on 127.0.0.1 accepts the recipients whose
''' mailbox starts with "ok" or "slow" (every recipient at catchall.test) and rejects the others
''' with 550. A "slow" mailbox is answered after SlowMs. Nothing outside this machine is asked.
''' </summary>
Public Class LocalMailServers
    Implements IDisposable

    Public ReadOnly DnsPort As Integer
    Public ReadOnly SmtpPort As Integer
    Public Property SlowMs As Integer = 1500
    Private ReadOnly Dnsmasq As Process
    Private ReadOnly Listener As TcpListener

    Public Sub New()
        DnsPort = FreePort()
        Dim Exe As String = If(IO.File.Exists("/usr/sbin/dnsmasq"), "/usr/sbin/dnsmasq", "dnsmasq")
        Dim Args As String = "--keep-in-foreground --conf-file=/dev/null --no-resolv --no-hosts --pid-file= --user=root" &
            " --bind-interfaces --listen-address=127.0.0.1 --port=" & DnsPort & " --local=/test/" &
            " --mx-host=good.test,mx.good.test,10 --mx-host=catchall.test,mx.good.test,10 --host-record=mx.good.test,127.0.0.1"
        Dnsmasq = Process.Start(New ProcessStartInfo(Exe, Args) With {.UseShellExecute = False, .RedirectStandardError = True})
        Dnsmasq.BeginErrorReadLine()

        Listener = New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        SmtpPort = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Dim T As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        T.Start()

        Environment.SetEnvironmentVariable("VERIFIER_DNS_SERVER", "127.0.0.1:" & DnsPort)
        Environment.SetEnvironmentVariable("VERIFIER_PORT_CHECK_HOST", "127.0.0.1")
        WaitForDns()
    End Sub

    Public Shared Function FreePort() As Integer
        Dim L As New TcpListener(IPAddress.Loopback, 0)
        L.Start()
        Dim Port As Integer = CType(L.LocalEndpoint, IPEndPoint).Port
        L.Stop()
        Return Port
    End Function

    Private Sub WaitForDns()
        Dim Until As Date = Now.AddSeconds(10)
        Do While Now < Until
            If Dnsmasq.HasExited Then Throw New InvalidOperationException("dnsmasq ended: exit code " & Dnsmasq.ExitCode)
            Try
                Using U As New UdpClient()
                    U.Client.ReceiveTimeout = 300
                    ' A query for good.test, type MX.
                    Dim Query As Byte() = {0, 1, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 4, 103, 111, 111, 100, 4, 116, 101, 115, 116, 0, 0, 15, 0, 1}
                    U.Send(Query, Query.Length, New IPEndPoint(IPAddress.Loopback, DnsPort))
                    Dim From As IPEndPoint = Nothing
                    If U.Receive(From).Length > 0 Then Exit Sub
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Loop
        Throw New TimeoutException("dnsmasq does not answer")
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim Client As TcpClient = Listener.AcceptTcpClient()
                Dim T As New Thread(Sub() Serve(Client)) With {.IsBackground = True}
                T.Start()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Serve(ByVal Client As TcpClient)
        Try
            Using Client
                Client.ReceiveTimeout = 30000
                Dim S = Client.GetStream()
                Dim R As New IO.StreamReader(S)
                Dim W As New IO.StreamWriter(S) With {.NewLine = vbCrLf, .AutoFlush = True}
                W.WriteLine("220 mx.good.test ESMTP test")
                Do
                    Dim Line As String = R.ReadLine()
                    If Line Is Nothing Then Exit Do
                    Dim Cmd As String = Line.ToUpperInvariant()
                    If Cmd.StartsWith("HELO") OrElse Cmd.StartsWith("EHLO") OrElse Cmd.StartsWith("MAIL FROM") Then
                        W.WriteLine("250 OK")
                    ElseIf Cmd.StartsWith("RCPT TO:") Then
                        Dim Address As String = Line.Substring(8).Trim(" "c, "<"c, ">"c).ToLowerInvariant()
                        If Address.StartsWith("slow") Then Thread.Sleep(SlowMs)
                        If Address.StartsWith("ok") OrElse Address.StartsWith("slow") OrElse Address.EndsWith("@catchall.test") Then
                            W.WriteLine("250 OK")
                        Else
                            W.WriteLine("550 No such user here")
                        End If
                    ElseIf Cmd.StartsWith("QUIT") Then
                        W.WriteLine("221 Bye")
                        Exit Do
                    Else
                        W.WriteLine("502 Not implemented")
                    End If
                Loop
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private ReadOnly Started As New List(Of Process)

    ''' <summary>
    ''' The URL of verifier_script.php served by php -S on 127.0.0.1 (asking this fixture's DNS and
    ''' SMTP servers), once StartScriptServer has saved the script into ScriptDir.
    ''' </summary>
    Public ScriptUrl As String
    Public ReadOnly ScriptDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "verifier-script-" & Guid.NewGuid.ToString("N"))).FullName

    Public Sub StartScriptServer()
        If ScriptUrl IsNot Nothing Then Exit Sub
        Dim Port As Integer = FreePort()
        StartServer("php", "-S 127.0.0.1:" & Port & " -t " & ScriptDir, Port, New Dictionary(Of String, String) From {
            {"VERIFIER_DNS_SERVER", "127.0.0.1:" & DnsPort}, {"VERIFIER_SMTP_PORT", CStr(SmtpPort)}, {"VERIFIER_TIMEOUT", "5"}})
        ScriptUrl = "http://127.0.0.1:" & Port & "/verifier_script.php"
    End Sub

    ''' <summary>
    ''' Starts a server program (php -S, microsocks) that listens on Port of 127.0.0.1, and waits
    ''' until it accepts connections; it ends with the fixture.
    ''' </summary>
    Public Sub StartServer(ByVal Exe As String, ByVal Args As String, ByVal Port As Integer, Optional ByVal Env As Dictionary(Of String, String) = Nothing)
        Dim Info As New ProcessStartInfo(Exe, Args) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}
        If Env IsNot Nothing Then
            For Each KV In Env
                Info.EnvironmentVariables(KV.Key) = KV.Value
            Next
        End If
        Dim P = Process.Start(Info)
        P.BeginErrorReadLine()
        P.BeginOutputReadLine()
        Started.Add(P)
        Dim Until As Date = Now.AddSeconds(10)
        Do While Now < Until AndAlso Not P.HasExited
            Try
                Using C As New TcpClient("127.0.0.1", Port)
                    Exit Sub
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Loop
        Throw New TimeoutException(Exe & " does not listen on " & Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each P In Started
            Try
                If Not P.HasExited Then P.Kill()
            Catch ex As Exception
            End Try
        Next
        Listener.Stop()
        Try
            If Not Dnsmasq.HasExited Then Dnsmasq.Kill()
            Dnsmasq.WaitForExit(5000)
        Catch ex As Exception
        End Try
    End Sub
End Class

<CollectionDefinition("MailServers")>
Public Class MailServersCollection
    Implements ICollectionFixture(Of LocalMailServers)
End Class
