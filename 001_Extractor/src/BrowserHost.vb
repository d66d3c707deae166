Public Class BrowserHost

    Private _browserSettings As CefSharp.BrowserSettings
    Private _requestContext As CefSharp.RequestContext

    ''' <summary>
    ''' Nested type, so outside code refers to it as BrowserHost.Credentials.
    ''' </summary>
    Public Class Credentials

        Private _userName As String
        Private _password As String

    End Class

End Class
