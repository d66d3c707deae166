Imports common
Imports System.Text.RegularExpressions

''' <summary>
''' The program's start and the state that its forms share.
''' </summary>
Module _MainModule

    Friend Log As New MainLog("log-sender.txt")

    Friend frmProcessBouncesInstance As frmProcessBounces

    ''' <summary>The list and message that the main window shows.</summary>
    Friend CurrentEmailListID As Integer
    Friend CurrentMessageID As String
    ''' <summary>Set by any edit of the shown message; cleared when it is saved or another is loaded.</summary>
    Friend currentmessageDontSaved As Boolean

    ''' <summary>Alternate row color of the grids.</summary>
    Friend ZebraColor1 As Color = Color.FromArgb(242, 245, 250)

    ''' <summary>
    ''' The start: log, then the settings (a first run makes them and the database).
    ''' </summary>
    Friend Sub Main(args As String())
        AddHandler Application.ThreadException, AddressOf MyThreadExceptionHandler
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf MyUnhandledExceptionHandler
        IO.Directory.CreateDirectory(GetAppDataPath())
        Log.Write("Start")
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Gives a dialog the program's look: the theme that the main window uses.
    ''' </summary>
    Friend Sub ApplyTheme(frm As Form)
        If TypeOf frm Is Telerik.WinControls.UI.RadForm Then CType(frm, Telerik.WinControls.UI.RadForm).ThemeName = General.CurrentVisualTheme
    End Sub


    ''' <summary>
    ''' Replaces every occurrence of Find in Text, in place.
    ''' </summary>
    Friend Sub Strings_Replace(ByRef Text As String, Find As String, ReplaceWith As String)
        If Text Is Nothing Then Exit Sub
        Text = Text.Replace(Find, ReplaceWith)
    End Sub

    ''' <summary>
    ''' The readable part of a Chilkat LastErrorXml: its text without the XML tags.
    ''' </summary>
    Friend Function getChilkatErrorText(XmlText As String) As String
        If XmlText = "" Then Return ""
        Return Regex.Replace(XmlText, "<[^>]+>", " ").Trim()
    End Function

End Module

''' <summary>
''' The look that every window takes: one theme, and the colors named after its elements.
''' </summary>
Friend Module General
    Friend CurrentVisualTheme As String = "Office2013Light"

    Friend Function GetColor(ElementName As String) As Object
        Select Case ElementName
            Case "SplitContainer.SplitterElement.TextColor"
                Return SystemColors.ControlDark
            Case Else
                Return SystemColors.Control
        End Select
    End Function
End Module
