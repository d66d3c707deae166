Imports common.System.Enum
Imports System.Net
Imports common
Imports otf.login.instagram_login

Public Class VIEW_BROWSER_
    Private buttonClicked As Boolean
    Dim ProxyWebClient As Net.WebProxy
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind to the Chromium browser control's
    ''' events.
    ''' </summary>
    Friend WithEvents WB1 As CefSharp.WinForms.ChromiumWebBrowser
    Private Const MainURL As String = "https://instagram.com/"
    ''' <summary>
    ''' Found follower entries, typed as the edge items of the followed-by data in the second-step
    ''' response.
    ''' </summary>
    Private FoundUserID As List(Of _Extractor_._InstagramSecondStepClass._DataClass._UserClass._EdgeFollowedByClass._EdgesClass)
    Dim IsRunning As Boolean

    ''' <summary>
    ''' Chooses the list to extract: followers are 0 and following is 1.
    ''' </summary>
    Private Enum ExtractionMode As Integer
        Followers = 0
        Following = 1
    End Enum

End Class
