' Form state: the mobile start address, an optional web proxy, an ID starting at zero and a mobile
' flag.
Imports CefSharp
Imports CefSharp.WinForms
Imports Newtonsoft.Json
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class FacebookCrawlerForm
#Region "Constants"
    Const url_home = "https://mobile.facebook.com/?_rdr"
#End Region

    Dim proxy As Net.WebProxy
    Dim ID As Long = 0
    Dim IsMobile As Boolean = False


End Class
