' Declares SpamCheckForm with a private progress-callback delegate type and a document-file string
' field.
Imports common.WebSpiderClass
Imports System.Web
Imports HtmlAgilityPack
Imports Telerik.WinControls
Imports common.ControlsHelper
Imports common.ValidatorDataClass

Public Class SpamCheckForm

	''' <summary>
	''' Private delegate type taking a Double and a String.
	''' </summary>
	Private Delegate Sub ProgressChangedHandler(ByVal CurrentPercent As Double, ByVal CurrentText As String)

    Private m_documentFile As String

End Class
