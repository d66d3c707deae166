Imports System.Net
Imports System.Threading
Imports Xunit
Imports common

''' <summary>
''' Starts the vendor-server stand-in on a free loopback port and points common.SERVER_URL at it.
''' </summary>
Public Class VendorServerFixture
    Implements IDisposable

    Public ReadOnly Server As VendorServer.VendorServer

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Server = New VendorServer.VendorServer(port)
        Server.Start()
        SERVER_URL = Server.BaseUrl & "v7/api"
    End Sub

    Public Function Recorded() As String
        Using c As New WebClient
            Return c.DownloadString(Server.BaseUrl & "recorded")
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
    End Sub
End Class

Public Class ServerTests
    Implements IClassFixture(Of VendorServerFixture)

    Private ReadOnly Vendor As VendorServerFixture
    Private ReadOnly Log As New MainLog("server-tests.txt")

    Public Sub New(vendor As VendorServerFixture)
        Me.Vendor = vendor
    End Sub

    <Fact>
    Public Sub SendStatsReachesServer()
        SendStats("bob", "pw", Log, StatsTypeEnum.EmailsVerifiedAndExported, 5)
        Dim deadline = Now.AddSeconds(20)
        While Not Vendor.Recorded().Contains("/v7/api/Account/SendStats UserName=bob StatsType=4 Value1=5") AndAlso Now < deadline
            Thread.Sleep(100)
        End While
        Assert.Contains("/v7/api/Account/SendStats UserName=bob StatsType=4 Value1=5", Vendor.Recorded())
    End Sub

    <Fact>
    Public Sub MailerSettingsAreRead()
        Dim h As New Dictionary(Of String, String) From {{"UserName", "ann"}, {"Password", "pw"}}
        Dim s As MailerSettingsClass = UniversalServerRequest(Log, "Account/GetMailerSettings", h, "MailerSettingsClass")
        Assert.Equal(Vendor.Server.BaseUrl & "unsubscribe/" & s.APIKey, s.UnsubscribeURL)
    End Sub

    <Fact>
    Public Sub LicenceRequestIsRefused()
        Dim h As New Dictionary(Of String, String) From {{"UserName", "bob"}, {"Password", "pw"}}
        Assert.Null(UniversalServerRequest(Log, "Account/GetLicenses", h, "List (Of LicenseClass)"))
        Assert.Contains("/v7/api/Account/GetLicenses UserName=bob", Vendor.Recorded())
    End Sub
End Class
