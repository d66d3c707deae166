' CefSharp request handler subclass holding a network credential and a header dictionary.
Imports Chilkat

Imports CefSharp

Imports System.Net

Friend Class _requestHandler
	Inherits CefSharp.Handler.RequestHandler

	Private _credential As NetworkCredential
	Private _headers As Dictionary(Of String, String)

End Class
