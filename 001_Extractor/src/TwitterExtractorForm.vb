Public Class TwitterExtractorForm
    Private _proxy As System.Net.WebProxy
    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to the browser's events.
    ''' </summary>
    Friend WithEvents WB1 As CefSharp.WinForms.ChromiumWebBrowser
    Private Const TwitterUrl As String = "https://twitter.com/"
    Private _uids As List(Of String)
    Private _uidCount As Long
    Private _busy As Boolean
End Class
