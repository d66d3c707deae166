' Subclasses CefSharp's ResourceRequestHandler and gives each instance its own dictionary of
' headers, mapping string keys to string values.
Imports CefSharp
Imports CefSharp.Handler

Public Class ResourceHeaderRequestHandler
    Inherits ResourceRequestHandler

    Dim headers As New Dictionary(Of String, String)

End Class
