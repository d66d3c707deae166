Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI

Public Class MainForm

    ''' <summary>
    ''' Starts as Nothing, so no proxy object exists until one is assigned.
    ''' </summary>
    Private proxySpoof As System.Net.WebProxy = Nothing
    Private agentStringSpoof As String = Nothing

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Private cefSettings As CefSharp.WinForms.CefSettings

End Class
