Imports common
Imports System.Text.RegularExpressions

''' <summary>
''' The program's start and the state that its forms share.
''' </summary>
Module _MainModule

    Friend Log As New MainLog("log-sender.txt")

    Friend frmMainInstance As FrmMain
    Friend frmProcessBouncesInstance As frmProcessBounces

    ''' <summary>The list and message that the main window shows.</summary>
    Friend CurrentEmailListID As Integer
    Friend CurrentMessageID As String
    ''' <summary>Set by any edit of the shown message; cleared when it is saved or another is loaded.</summary>
    Friend currentmessageDontSaved As Boolean

    ''' <summary>Alternate row color of the grids.</summary>
    Friend ZebraColor1 As Color = Color.FromArgb(242, 245, 250)

    ''' <summary>
    ''' The start: log, language, the login that another part passes when it hands the user over
    ''' (with the password in ZALVENO_PASSWORD, or as one "login:password" argument), the settings
    ''' (a first run makes them and the database), the account's settings from the vendor's server,
    ''' then the main window.
    ''' </summary>
    Friend Sub Main(args As String())
        Start(args)
        Application.Run(New FrmMain)
        SaveSettings()
        Log.Write("End")
    End Sub

    Friend Sub Start(args As String())
        AddHandler Application.ThreadException, AddressOf MyThreadExceptionHandler
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf MyUnhandledExceptionHandler
        Application.EnableVisualStyles()

        IO.Directory.CreateDirectory(GetAppDataPath())
        Log.Write("Start")
        Translations.GetLanguages(Log)
        Translations.LoadLanguage()

        LoadSettings()
        If args.Length > 0 AndAlso args(0).Contains(":") Then
            Dim i As Integer = args(0).IndexOf(":"c)
            Settings1.Login = args(0).Substring(0, i)
            Settings1.Password = args(0).Substring(i + 1)
            SaveSettings()
        ElseIf args.Length > 0 Then
            Settings1.Login = args(0)
            Settings1.Password = Environment.GetEnvironmentVariable("ZALVENO_PASSWORD")
            SaveSettings()
        End If
        LoadCloudSettings()
    End Sub

    ''' <summary>
    ''' Gives a dialog the program's look: the theme that the main window uses.
    ''' </summary>
    Friend Sub ApplyTheme(frm As Form)
        If TypeOf frm Is Telerik.WinControls.UI.RadForm Then CType(frm, Telerik.WinControls.UI.RadForm).ThemeName = General.CurrentVisualTheme
    End Sub

    ''' <summary>
    ''' Saves a report as a CSV file that the user names: its summary, then one line per recipient.
    ''' </summary>
    Friend Sub SaveReportButtonClick(Report As SettingsClass.ReportClass)
        If Report Is Nothing Then Exit Sub
        Using sfd As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = "report.csv"}
            If sfd.ShowDialog() <> DialogResult.OK Then Exit Sub
            IO.File.WriteAllText(sfd.FileName, ReportCsv(Report), Text.Encoding.UTF8)
        End Using
    End Sub

    Friend Function ReportCsv(Report As SettingsClass.ReportClass) As String
        Dim sb As New Text.StringBuilder
        sb.AppendLine(Translations.GetText("Subject") & ";" & Report.Subject)
        sb.AppendLine(Translations.GetText("Start") & ";" & Report.StartDateTime)
        sb.AppendLine(Translations.GetText("End") & ";" & Report.EndDateTime)
        sb.AppendLine(Translations.GetText("Sent") & ";" & Report.SentNumString)
        sb.AppendLine()
        sb.AppendLine("Email;SendingStatus;DeliveryStatus;ErrorText")
        For Each e In LoadReportEmails(Report.ID)
            sb.AppendLine(e.Email & ";" & e.SendingStatusString & ";" & e.DeliveryStatusString & ";" & If(e.ErrorText, "").Replace(vbCr, " ").Replace(vbLf, " "))
        Next
        Return sb.ToString()
    End Function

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

    Friend Function IsValidEmail(ByVal strIn As String) As Boolean
        If strIn = "" Then Return False
        Return Regex.IsMatch(strIn.Trim, "^[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,}$", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' Adds to EmailsList each address found in sText that the list does not hold yet.
    ''' </summary>
    Friend Sub GetEmailsFromPlainText(ByVal EmailsList As List(Of String), ByVal sText As String, ByVal StopButtonPressed As Boolean)
        If sText = "" Then Exit Sub
        For Each m As Match In Regex.Matches(sText, "[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,}", RegexOptions.IgnoreCase)
            If StopButtonPressed Then Exit For
            If Not EmailsList.Contains(m.Value) Then EmailsList.Add(m.Value)
        Next
    End Sub

    ''' <summary>
    ''' The text at URL, or "" when it cannot be had. TimeoutSeconds above 0 bounds the request.
    ''' </summary>
    Friend Function DownloadURL(URL As String, TimeoutSeconds As Integer) As String
        Try
            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(URL)
            If TimeoutSeconds > 0 Then request.Timeout = TimeoutSeconds * 1000
            Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
                Return reader.ReadToEnd()
            End Using
        Catch ex As Exception
            Log.Write(ex)
            Return ""
        End Try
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
