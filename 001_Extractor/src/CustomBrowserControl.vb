' Declares the form's Chromium browser control, a web proxy, a single-contact flag and id, and a
' delegate taking a sender and loading flag.
Imports CefSharp
Imports System.Net

Partial Public Class PageExtractorForm

    Private proxy As WebProxy
    Friend WithEvents WB1 As CefSharp.WinForms.ChromiumWebBrowser 'This is the WebBrowser Control
    Private extractSingleContact As Boolean
    Private contactId As Long

End Class

Friend Delegate Sub LoadStateChangedHandler(ByVal sender As Object, ByVal isLoading As Boolean)
