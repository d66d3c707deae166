Public Class CefConfig

    ''' <summary>
    ''' Starts as Nothing until assigned; check before iterating the cookie list.
    ''' </summary>
    Private _cookies As List(Of CefSharp.Cookie)
    Private _settings As CefSharp.WinForms.CefSettings

End Class
