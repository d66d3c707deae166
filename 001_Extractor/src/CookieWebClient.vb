Public Class CookieWebClient
    Inherits System.Net.WebClient

    Private _cookieContainer As System.Net.CookieContainer
    Private _referer As String
    Private _timeout As Integer
    Private _userAgent As String
    Private _accept As String
    Private _webException As System.Net.WebException
    Private _lastError As Exception
    ''' <summary>
    ''' A public field, not a property, so callers can replace the whole collection.
    ''' </summary>
    Public Cookies As System.Net.CookieCollection
End Class
