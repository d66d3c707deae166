' Holds state for a CefSharp WinForms browser form: an optional proxy, a load-done flag, a start
' URL and credentials.
Imports CefSharp.WinForms
Imports CefSharp

Public Class BrowserForm
    ''' <summary>
    ''' Nothing means no proxy is set.
    ''' </summary>
    Dim _proxy As System.Net.WebProxy = Nothing

    Dim _doneload As Boolean = False
    Dim _Url As String = "www.google.com"
    Dim _User As String = ""
    Dim _Pass As String = ""
End Class
