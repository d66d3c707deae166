''' <summary>
''' WebClient subclass that carries its own request settings and keeps fields for the last
''' WebException and the last general exception.
''' </summary>
Public Class ErrorTrackingWebClient
    Inherits System.Net.WebClient

    Private _requestUrl As String
    Private _timeout As Integer
    Private _userAgent As String
    Private _referer As String
    Private _lastWebException As System.Net.WebException
    Private _lastException As System.Exception

End Class
