' Shared helpers for a mailing application: random strings, charset labels and names for the
' encoding enum, a fixed read-only setup for Telerik grids, rewriting of relative paths in
' template HTML, a DPI scale lookup, {a|b} text spinning, running GO-separated SQLite scripts, and
' loading one report's per-recipient rows. The largest part processes bounce messages.
' DoProcessBounces reads an IMAP folder with Chilkat, sorts each bounce into two collections, and
' afterwards applies the profile's list action and marks report rows. Progress and errors reach
' the bounce form through AddLog_frmProcessBounces, ProcessError and ShowMessage, which use
' BeginInvoke when called off the form's thread, or reach the log in silent mode.
' Settings1.BounceEmailsCache is shared state that stops an address already seen from being
' collected again.
Imports System.ComponentModel
Imports System.Text
Imports System.Threading
Imports System.Web
Imports common

Module _Other

    ''' <summary>
    ''' One bounce found in the mailbox, held until the IMAP phase ends so its report row can be
    ''' updated; Email keeps the address exactly as the bounce parser gave it, not lowercased.
    ''' </summary>
    Private Class EmailsToRemoveClass
        Public Property Email As String
        Public Property BounceType As SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum
        Public Property BounceData As String
    End Class

    ''' <summary>
    ''' Created once for the module and reused by every RandomString call instead of building a new
    ''' generator per call.
    ''' </summary>
    Private ReadOnly random As New Random()

    ''' <summary>
    ''' Builds a string of length uppercase A-Z letters: Repeat yields the alphabet once per
    ''' position and Select picks one random character from each copy, so length 3 might give "QXB".
    ''' Length 0 gives an empty string, and a negative length makes Enumerable.Repeat throw.
    ''' </summary>
    Public Function RandomString(length As Integer) As String

        Dim chars As IEnumerable(Of String) = Enumerable.Repeat("ABCDEFGHIJKLMNOPQRSTUVWXYZ", length)

        Return New String(chars.Select(Function(s) s(random.[Next](s.Length))).ToArray())

    End Function

    ''' <summary>
    ''' Human-readable label for an encoding, the companion of GetCodepageValue; the two Select
    ''' blocks list the same members in the same order and must be kept in step when a member is
    ''' added. A value with no Case leaves Result unassigned, so the function returns Nothing.
    ''' </summary>
    Public Function GetCodepageName(c As EncodingEnum) As String
        Dim Result As String

        Select Case c
            Case EncodingEnum.utf_8
                Result = "Universal Alphabet UTF8"
            Case EncodingEnum.utf_16
                Result = "Universal Alphabet UTF16"

            Case EncodingEnum.windows_1252
                Result = "Windows-1252 Windows Latin1"
            Case EncodingEnum.windows_1250
                Result = "Windows-1250 Windows Latin2"
            Case EncodingEnum.windows_1256
                Result = "Windows-1256 Windows Arabic"
            Case EncodingEnum.windows_1257
                Result = "Windows-1257 Windows Baltic"
            Case EncodingEnum.windows_1251
                Result = "Windows-1251 Windows Cyrillic"
            Case EncodingEnum.windows_1253
                Result = "Windows-1253 Windows Greek"
            Case EncodingEnum.windows_1255
                Result = "Windows-1255 Windows Hebrew"
            Case EncodingEnum.windows_1254
                Result = "Windows-1254 Windows Turkish"
            Case EncodingEnum.windows_1258
                Result = "Windows-1258 Windows Vietnamese"
            Case EncodingEnum.x_mac_thai
                Result = "Windows-874 DOS/Windows Thai"

            Case EncodingEnum.iso_8859_1
                Result = "ISO-8859-1 Europe/America/Africa"
            Case EncodingEnum.iso_8859_2
                Result = "ISO-8859-2 Eastern Europe"
            Case EncodingEnum.iso_8859_3
                Result = "ISO-8859-3 SE Europe/miscellaneous"
            Case EncodingEnum.iso_8859_4
                Result = "ISO-8859-4 Scandinavia/Baltic"
            Case EncodingEnum.iso_8859_5
                Result = "ISO-8859-5 Cyrillic"
            Case EncodingEnum.iso_8859_6
                Result = "ISO-8859-6 Arabic"
            Case EncodingEnum.iso_8859_7
                Result = "ISO-8859-7 Greek"
            Case EncodingEnum.iso_8859_8
                Result = "ISO-8859-8 Hebrew"
            Case EncodingEnum.iso_8859_9
                Result = "ISO-8859-9 Turkish"
            Case EncodingEnum.iso_8859_10
                Result = "ISO-8859-10 Lappish/Nordic/Eskimo"
            Case EncodingEnum.iso_8859_13
                Result = "ISO-8859-13 Baltic"
            Case EncodingEnum.iso_8859_14
                Result = "ISO-8859-14 Celtic"
            Case EncodingEnum.iso_8859_15
                Result = "ISO-8859-15 Europe/Euro"

            Case EncodingEnum.iso_2022_jp
                Result = "ISO-2022-JP Japanese"
            Case EncodingEnum.iso_2022_cn
                Result = "ISO-2022-CN Chinese Simplified"
            Case EncodingEnum.iso_2022_kr
                Result = "ISO-2022-KR Korean"

            Case EncodingEnum.gbk
                Result = "GBK Simplified Chinese"
            Case EncodingEnum.gb2312
                Result = "GB2312 Simplified Chinese"
            Case EncodingEnum.euc_cn
                Result = "EUC-CN Simplified Chinese"
            Case EncodingEnum.hz_gb_2312
                Result = "HZ-GB-2312 HZ Chinese"
            Case EncodingEnum.x_euc_tw
                Result = "X-EUC-TW Chinese Taiwan"
            Case EncodingEnum.big5
                Result = "Big5 Chinese Traditional"
            Case EncodingEnum.big5_hkscs
                Result = "Big5-HKSCS Chinese Traditional (Hong Kong)"

            Case EncodingEnum.shift_jis
                Result = "Shift-JIS Japanese"
            Case EncodingEnum.euc_jp
                Result = "EUC-JP Japanese"

            Case EncodingEnum.euc_kr
                Result = "EUC-KR Korean"

            Case EncodingEnum.us_ascii
                Result = "US-ASCII Standard 7 bits ASCII"

            Case EncodingEnum.koi8_r
                Result = "KOI8-R Russian"

        End Select

        Return Result
    End Function

    ''' <summary>
    ''' Lower-case charset token for an encoding; most use hyphens, but shift_jis keeps its
    ''' underscore. As in GetCodepageName, a member with no Case returns Nothing.
    ''' </summary>
    Public Function GetCodepageValue(c As EncodingEnum) As String
        Dim Result As String

        Select Case c
            Case EncodingEnum.utf_8
                Result = "utf-8"
            Case EncodingEnum.utf_16
                Result = "utf-16"

            Case EncodingEnum.windows_1252
                Result = "windows-1252"
            Case EncodingEnum.windows_1250
                Result = "windows-1250"
            Case EncodingEnum.windows_1256
                Result = "windows-1256"
            Case EncodingEnum.windows_1257
                Result = "windows-1257"
            Case EncodingEnum.windows_1251
                Result = "windows-1251"
            Case EncodingEnum.windows_1253
                Result = "windows-1253"
            Case EncodingEnum.windows_1255
                Result = "windows-1255"
            Case EncodingEnum.windows_1254
                Result = "windows-1254"
            Case EncodingEnum.windows_1258
                Result = "windows-1258"
            Case EncodingEnum.x_mac_thai
                Result = "x-mac-thai"

            Case EncodingEnum.iso_8859_1
                Result = "iso-8859-1"
            Case EncodingEnum.iso_8859_2
                Result = "iso-8859-2"
            Case EncodingEnum.iso_8859_3
                Result = "iso-8859-3"
            Case EncodingEnum.iso_8859_4
                Result = "iso-8859-4"
            Case EncodingEnum.iso_8859_5
                Result = "iso-8859-5"
            Case EncodingEnum.iso_8859_6
                Result = "iso-8859-6"
            Case EncodingEnum.iso_8859_7
                Result = "iso-8859-7"
            Case EncodingEnum.iso_8859_8
                Result = "iso-8859-8"
            Case EncodingEnum.iso_8859_9
                Result = "iso-8859-9"
            Case EncodingEnum.iso_8859_10
                Result = "iso-8859-10"
            Case EncodingEnum.iso_8859_13
                Result = "iso-8859-13"
            Case EncodingEnum.iso_8859_14
                Result = "iso-8859-14"
            Case EncodingEnum.iso_8859_15
                Result = "iso-8859-15"

            Case EncodingEnum.iso_2022_jp
                Result = "iso-2022-jp"
            Case EncodingEnum.iso_2022_cn
                Result = "iso-2022-cn"
            Case EncodingEnum.iso_2022_kr
                Result = "iso-2022-kr"

            Case EncodingEnum.gbk
                Result = "gbk"
            Case EncodingEnum.gb2312
                Result = "gb2312"
            Case EncodingEnum.euc_cn
                Result = "euc-cn"
            Case EncodingEnum.hz_gb_2312
                Result = "hz-gb-2312"
            Case EncodingEnum.x_euc_tw
                Result = "x-euc-tw"
            Case EncodingEnum.big5
                Result = "big5"
            Case EncodingEnum.big5_hkscs
                Result = "big5-hkscs"

            Case EncodingEnum.shift_jis
                Result = "shift_jis"
            Case EncodingEnum.euc_jp
                Result = "euc-jp"

            Case EncodingEnum.euc_kr
                Result = "euc-kr"

            Case EncodingEnum.us_ascii
                Result = "us-ascii"
            Case EncodingEnum.koi8_r
                Result = "koi8-r"

        End Select

        Return Result
    End Function

    ''' <summary>
    ''' Puts a RadGridView into one uniform display-only state: no editing, deleting, grouping,
    ''' filtering or column reordering, one full row selected at a time, columns stretched to fill
    ''' the width, and alternating rows painted ZebraColor1. Clipboard copy stays on but leaves out
    ''' header text. Only AutoSizeRows varies per call, defaulting to True.
    ''' </summary>
    Public Sub GridViewPrepare(ByRef RGV As Telerik.WinControls.UI.RadGridView, Optional AutoSizeRows As Boolean = True)
        RGV.AllowColumnReorder = False
        RGV.EnableHotTracking = False
        RGV.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        RGV.SelectionMode = Telerik.WinControls.UI.GridViewSelectionMode.FullRowSelect
        RGV.AllowDeleteRow = False
        RGV.AllowDragToGroup = False
        RGV.AllowEditRow = False
        RGV.AllowRowHeaderContextMenu = False
        RGV.EnableAnalytics = False
        RGV.EnableCustomDrawing = True
        RGV.EnableGrouping = False
        RGV.Focusable = True
        RGV.ReadOnly = True
        RGV.ShowCellErrors = False
        RGV.ShowFilteringRow = False
        RGV.ShowGroupPanel = False
        RGV.ShowNoDataText = True
        RGV.ShowRowErrors = False
        RGV.ShowRowHeaderColumn = False
        RGV.EnableFiltering = False
        RGV.EnableCustomFiltering = False

        RGV.MultiSelect = False

        RGV.ClipboardCopyMode = Telerik.WinControls.UI.GridViewClipboardCopyMode.EnableWithoutHeaderText
        RGV.ShowColumnHeaders = True
        RGV.EnableAlternatingRowColor = True
        RGV.TableElement.AlternatingRowColor = ZebraColor1
        RGV.AllowRowResize = False
        RGV.AutoSizeRows = AutoSizeRows

    End Sub

    ''' <summary>
    ''' Rewrites resource references in template HTML so they point into the template's own folder:
    ''' each double-quoted value after src= and each value between url( and the next ) gets
    ''' GetDirectoryName(TemplatePath) plus a separator prepended, and all backslashes in the result
    ''' become forward slashes. Example: TemplatePath "C:\t\a.html" and src="img\x.png" give
    ''' src="C:/t/img/x.png".
    ''' </summary>
    Friend Function PrepareTemplate(sHTML As String, TemplatePath As String) As String
        ' Each pass sits in its own Try with an empty Catch, so a failure in the src pass still
        ' lets the url( pass run, and any rewriting done before the failure is kept in the
        ' returned text.
        Try
            Strings_Replace(sHTML, "src =", "src=")
            Dim icur As Integer = 0
            Dim ions As Integer = 1
            ' InStr positions are 1-based and 0 means not found. After each rewrite the search
            ' resumes one character past the src= just handled, so the same occurrence is not
            ' matched again. CompareMethod.Text makes the match case-insensitive, so SRC= is
            ' rewritten as well.
            Do
10:             icur = InStr(ions, sHTML, "src=", CompareMethod.Text)
                If icur = 0 Then Exit Do
                Dim ib As Integer = InStr(icur + 1, sHTML, Chr(34), CompareMethod.Binary)
                If ib <> 0 Then
                    Dim ie As Integer = InStr(ib + 1, sHTML, Chr(34), CompareMethod.Binary)
                    If ie <> 0 Then
                        ' ib is the opening quote and ie the closing quote; the rebuilt string
                        ' keeps everything up to and including the opening quote, then the new
                        ' path, then everything from the closing quote on.
                        Dim s As String = Mid(sHTML, ib + 1, ie - ib - 1)
                        s = System.IO.Path.GetDirectoryName(TemplatePath) + "\" + s
                        s = Replace(s, "\", "/", 1, -1, CompareMethod.Binary)
                        sHTML = Mid(sHTML, 1, ib) + s + Mid(sHTML, ie)
                    End If
                End If
                ions = icur + 1
            Loop

        Catch
        End Try

        Try
            Dim icur As Integer = 0
            Dim ions As Integer = 1
            Do
20:             icur = InStr(ions, sHTML, "url(", CompareMethod.Text)
                If icur = 0 Then Exit Do
                Dim ie As Integer = InStr(icur + 1, sHTML, ")", CompareMethod.Binary)
                If ie <> 0 Then
                    ' The value starts right after "url(" (position icur+4) and ends before the
                    ' next ")", so url(bg.png) in a template at C:\t\a.html becomes
                    ' url(C:/t/bg.png).
                    Dim s As String = Mid(sHTML, icur + 4, ie - icur - 4)
                    s = System.IO.Path.GetDirectoryName(TemplatePath) + "\" + s
                    s = Replace(s, "\", "/", 1, -1, CompareMethod.Binary)
                    ' Keeps the text through "url(" (icur+3 characters) and everything from the
                    ' ")" on.
                    sHTML = Mid(sHTML, 1, icur + 3) + s + Mid(sHTML, ie)
                End If
                ions = icur + 1
            Loop

        Catch
        End Try
        Return sHTML

    End Function

    ''' <summary>
    ''' Scale factor from the form's horizontal DPI divided by 100, so 144 DPI gives 1.44. If
    ''' CreateGraphics throws or the result is 0, the function falls back to 1, so callers can
    ''' multiply sizes by it without checking.
    ''' </summary>
    Public Function GetScalingFactor(frm As Telerik.WinControls.UI.RadForm) As Double
        Dim result As Double = 0
        Try
            Using g As Graphics = frm.CreateGraphics
                result = g.DpiX / 100
            End Using
        Catch
        End Try

        If result = 0 Then result = 1

        Return result
    End Function


    ''' <summary>
    ''' Same calculation and fallback as the RadForm overload, for plain Windows Forms forms.
    ''' </summary>
    Public Function GetScalingFactor(frm As Form) As Double
        Dim result As Double = 0
        Try
            Using g As Graphics = frm.CreateGraphics
                result = g.DpiX / 100
            End Using
        Catch
        End Try

        If result = 0 Then result = 1

        Return result
    End Function

    ''' <summary>
    ''' Resolves spintax: each {a|b|c} group is replaced by one option picked with Rnd(), and groups
    ''' may nest. The function recurses on the text after the first "{" before it looks for that
    ''' group's "}". Inner groups are therefore resolved first, and their braces are gone by the
    ''' time the outer closing brace is searched.
    ''' </summary>
    Friend Function Spin(ByVal content As String) As String
        Dim openingTag As Char = "{"
        Dim closingTag As Char = "}"
        Dim itemsSeparator As Char = "|"

        If content = "" Then Return ""

        Dim openingTagIndex As Integer = 0
        openingTagIndex = content.IndexOf(openingTag)

        Dim closingTagIndex As Integer = 0
        closingTagIndex = content.IndexOf(closingTag)

        ' Text with no "{" is returned unchanged, and so is text whose first "}" comes before its
        ' first "{". In that second case later groups stay unresolved too, so "a}b{c|d}" comes
        ' back as it is.
        If (openingTagIndex = -1 AndAlso closingTagIndex = -1) OrElse (openingTagIndex = -1 OrElse closingTagIndex < openingTagIndex) Then
            Return content
        End If

        ' Trace for "a{b|c}d": openingTagIndex is 1, and the recursive call returns "b|c}d"
        ' unchanged. Its "}" is at 3, the items are "b" and "c", and the result is "a" plus one of
        ' them plus Spin("d"), for example "acd". For "{x{y|z}|w}" the inner call first yields
        ' "xy|w}", so the outer choice is between "xy" and "w".
        Dim partToSpin As String = Spin(content.Substring(openingTagIndex + 1, content.Length - (openingTagIndex + 1)))

        'ozn: teraz v partToSpin mame totok kus, ktory treba spinovat, od zatvorky {to}->, ../ -nadalej budeme robit len s type

        ' no, vyhladame teraz zatvorku
        closingTagIndex = partToSpin.IndexOf(closingTag)
        ' An opening brace with no closing brace after it makes this call return an empty string,
        ' so "a{b|c" gives "".
        If closingTagIndex = -1 Then
            Return ""
        End If

        Dim items() As String = Nothing
        ' Split keeps empty options, so "{|x}" yields either "" or "x".
        items = partToSpin.Substring(0, closingTagIndex).Split(itemsSeparator)

        Dim replacedText As String = ""

        Dim v As Single

        ' Int(Rnd() * n) gives an index from 0 to n-1. Rnd is VB's own generator, separate from
        ' the Random field used by RandomString.
        v = Int(Rnd() * items.Length)
        replacedText = items(v)

        ' The text before the group is kept verbatim and the text after the closing brace is spun
        ' again, so each later group on the same level gets its own independent pick.
        Return content.Substring(0, openingTagIndex) & replacedText & Spin(partToSpin.Substring(closingTagIndex + 1, partToSpin.Length - (closingTagIndex + 1)))

    End Function

    ''' <summary>
    ''' Runs a script on an open SQLite connection, split into batches by lines that hold only GO
    ''' (any case, surrounding spaces ignored). The return value is ExecuteNonQuery's count for the
    ''' last batch that succeeded, or 0 if none did; counts from earlier batches are not added up.
    ''' </summary>
    Public Function ExecuteBatchNonQuery(sql As String, conn As SQLite.SQLiteConnection, SkipCreateDatabaseAndAlterDatabase As Boolean, Log As common.MainLog, Optional ByVal TimeOut As Integer = -1) As Integer
        Dim sqlBatch As String = String.Empty
        Dim cmd As New SQLite.SQLiteCommand(String.Empty, conn)
        Dim iResult As Integer = 0
        ' The appended GO ends the final batch, which would otherwise be collected but never run
        ' when the script does not end with GO.
        sql += vbLf & "GO"
        ' Splitting on both LF and CR and dropping empty entries treats LF, CRLF and CR endings
        ' alike and removes blank lines; kept lines are re-joined with LF. Example: "A\r\nGO\r\nB"
        ' runs "A" and then "B" as two commands.
        Dim lines As String() = sql.Split(New String() {vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)

        For Each line As String In lines
            If line.ToUpperInvariant().Trim() = "GO" Then
                If Trim(sqlBatch) <> "" Then
                    ' With SkipCreateDatabaseAndAlterDatabase set, a batch containing "CREATE
                    ' DATABASE" or "ALTER DATABASE" (exact upper case, anywhere in the batch) is
                    ' skipped whole; without the flag every non-blank batch runs.
                    If (Not SkipCreateDatabaseAndAlterDatabase) OrElse (Not sqlBatch.Contains("CREATE DATABASE") AndAlso Not sqlBatch.Contains("ALTER DATABASE")) Then
                        Try
                            ' -1 keeps the command's default timeout; any other value is applied
                            ' before each batch.
                            If TimeOut <> -1 Then
                                cmd.CommandTimeout = TimeOut
                            End If
                            cmd.CommandText = sqlBatch
                            iResult = cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' A failing batch is only logged and the loop moves on, so later
                            ' batches still run and the caller gets no exception.
                            Log.Write("ExecuteBactchNonQuery: " & ex.Message)
                        End Try
                    End If

                End If

                sqlBatch = String.Empty
            Else
                sqlBatch += line & vbLf
            End If
        Next

        Return iResult

    End Function

    ''' <summary>
    ''' Loads the per-recipient rows of one report, newest first by DateTime1, joining each Reports
    ''' row to its Emails address. NULL columns fall back to empty text, status 0, Nothing for error
    ''' text or ID 0, and rows with an empty address are dropped. An exception is logged and the
    ''' rows read so far are returned, so a failure part-way gives a shorter list, not an error.
    ''' </summary>
    Friend Function LoadReportEmails(ReportID As String) As List(Of SettingsClass.ReportClass.EmailsClass)
        Dim Result As New List(Of SettingsClass.ReportClass.EmailsClass)
        Try
            Using conn As New SQLite.SQLiteConnection
                conn.ConnectionString = Settings1.dbString
                conn.Open()
                Using com As New SQLite.SQLiteCommand
                    com.Connection = conn
                    com.CommandText = "SELECT E.Email, R.Status, R.ErrorText, R.Status2, R.EmailID, R.Unsubscribed, R.BounceFailed, R.BounceInfo FROM Reports AS R
                                        INNER JOIN Emails AS E ON E.ID=R.EmailID
                                        WHERE R.ReportID=@reportID
                                        ORDER BY R.DateTime1 DESC"
                    com.Parameters.AddWithValue("@reportID", ReportID)
                    Using reader As SQLite.SQLiteDataReader = com.ExecuteReader
                        While reader.Read
                            Dim sEmail As String = ""
                            Dim iSendingStatus As Integer = 0
                            Dim sResponseCode As String = Nothing

                            If Not reader.IsDBNull(0) Then
                                sEmail = reader.GetString(0)
                            End If
                            If Not reader.IsDBNull(1) Then
                                iSendingStatus = reader.GetInt32(1)
                            End If
                            If Not reader.IsDBNull(2) Then
                                sResponseCode = reader.GetString(2)
                            End If

                            Dim ID As Integer = 0
                            If Not reader.IsDBNull(4) Then
                                ID = reader.GetInt32(4)
                            End If

                            ' Columns 5 to 7 each add one viewing status when they hold exactly 1,
                            ' so a row can carry none, some or all of Unsubscribed, BounceFailed
                            ' and BounceInfo, in that order.
                            Dim li As New List(Of SettingsClass.ReportClass.ViewingStatusEnum)
                            If (Not reader.IsDBNull(5)) AndAlso (reader.GetInt32(5) = 1) Then
                                li.Add(SettingsClass.ReportClass.ViewingStatusEnum.Unsubscribed)
                            End If
                            If (Not reader.IsDBNull(6)) AndAlso (reader.GetInt32(6) = 1) Then
                                li.Add(SettingsClass.ReportClass.ViewingStatusEnum.BounceFailed)
                            End If
                            If (Not reader.IsDBNull(7)) AndAlso (reader.GetInt32(7) = 1) Then
                                li.Add(SettingsClass.ReportClass.ViewingStatusEnum.BounceInfo)
                            End If

                            If sEmail <> "" Then
                                Result.Add(New SettingsClass.ReportClass.EmailsClass() With {.Email = sEmail, .SendingStatus = iSendingStatus, .ErrorText = sResponseCode, .ID = ID, .ViewingStatus = li})
                            End If

                        End While

                    End Using
                End Using
                conn.Close()
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Reports a Chilkat error as text built by getChilkatErrorText from the error XML. Outside
    ''' silent mode it shows a message box through the bounce form, posted with BeginInvoke when
    ''' called off the form's thread; with no form open nothing is shown or logged. In silent mode
    ''' the text goes to Log instead.
    ''' </summary>
    Private Sub ProcessError(XmlText As String, silentMode As Boolean)
        If Not silentMode Then
            If frmProcessBouncesInstance IsNot Nothing Then
                If frmProcessBouncesInstance.InvokeRequired Then
                    frmProcessBouncesInstance.BeginInvoke(Sub() MsgBox(getChilkatErrorText(XmlText), MsgBoxStyle.Exclamation))
                Else
                    MsgBox(getChilkatErrorText(XmlText), MsgBoxStyle.Exclamation)
                End If

            End If
        Else
            Log.Write(getChilkatErrorText(XmlText))
        End If
    End Sub

    ''' <summary>
    ''' Like ProcessError, but for plain text and with no silent branch, so callers check silent
    ''' mode themselves. BeginInvoke returns at once, so the worker thread does not wait for the box
    ''' to be closed.
    ''' </summary>
    Private Sub ShowMessage(Text As String)
        If frmProcessBouncesInstance IsNot Nothing Then
            If frmProcessBouncesInstance.InvokeRequired Then
                frmProcessBouncesInstance.BeginInvoke(Sub() MsgBox(Text, MsgBoxStyle.Exclamation))
            Else
                MsgBox(Text, MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Processes one bounce profile in three phases. Inside the Try it connects to IMAP, searches
    ''' the folder and fetches all matches in one bundle. Each bounce not yet in BounceEmailsCache
    ''' is recorded for the report, and its lowercased address joins BounceAddresses when the
    ''' profile acts on its type. After the Try, ActionMode is applied to the chosen lists and
    ''' report rows are marked. These later phases run even when the first stopped early from an
    ''' error, a failed flag or the Stop button, using what was gathered.
    ''' </summary>
    Friend Sub DoProcessBounces(DD As SettingsClass.BounceProfileClass, Optional silentMode As Boolean = False)
        Dim BounceAddresses As New List(Of String)
        Dim EmailsToRemove As New List(Of EmailsToRemoveClass)

        Try

            Dim Imap As New Chilkat.Imap

            If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("ConnectingTo") & " " & DD.Server & ":" & DD.Port)
            ' Val returns 0 for a port string that does not start with a number.
            Imap.Port = Val(DD.Port)

            ' TLS alone connects in plain text and upgrades with STARTTLS; SSL alone uses implicit
            ' SSL. With both set, Ssl and StartTls both end up True because the second If
            ' overrides the first. With neither set, the Imap object's defaults are left as they
            ' are.
            If (Not DD.SSL) AndAlso (DD.TLS) Then
                Imap.Ssl = False
                Imap.StartTls = True
            Else
                If DD.SSL Then
                    Imap.Ssl = True
                    Imap.StartTls = False
                End If

                If DD.TLS Then
                    Imap.Ssl = True
                    Imap.StartTls = True
                End If
            End If

            Imap.Connect(DD.Server)

            If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("Login") & " " & DD.Login)
            If Imap.Login(DD.Login, DD.Password) Then

                If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("Folder") & " " & DD.Folder)
                If Not Imap.SelectMailbox(DD.Folder) Then
                    ProcessError(Imap.LastErrorXml, silentMode)
                    Exit Try
                End If

                Dim fDescending As Boolean = True
                Dim searchCriteria As String = "ALL"

                ' UnreadOnly swaps the IMAP search key ALL for NOT SEEN, limiting the run to
                ' unread messages.
                If DD.UnreadOnly Then
                    searchCriteria = "NOT SEEN"
                End If

                Dim email_ids As Chilkat.MessageSet = Imap.Search(searchCriteria, fDescending)
                ' Each Chilkat step is checked through LastMethodSuccess. On failure Exit Try
                ' skips the rest of the block, including Disconnect; BounceAddresses and
                ' EmailsToRemove are still empty at this point, so the later phases have nothing
                ' to do.
                If Not Imap.LastMethodSuccess Then
                    ProcessError(Imap.LastErrorXml, silentMode)
                    Exit Try
                End If

                If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("Emails") & " " & email_ids.Count & " (" & searchCriteria & ")")
                ' The whole result set is downloaded into one bundle before any message is
                ' examined.
                Dim bundle As Chilkat.EmailBundle = Imap.FetchBundle(email_ids)
                If Not Imap.LastMethodSuccess Then
                    ProcessError(Imap.LastErrorXml, silentMode)
                    Exit Try
                End If

                Dim bounce As New Chilkat.Bounce

                For I = 0 To bundle.MessageCount - 1
                    ' The form's Stop button ends the run here; what was gathered is still applied.
                    If frmProcessBouncesInstance IsNot Nothing AndAlso frmProcessBouncesInstance.Bounces_Stop Then Exit For
                    Dim email As Chilkat.Email = bundle.GetEmail(I)
                    If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("ProcessingEmail") & " " & (I + 1) & "/" & bundle.MessageCount)

                    ' When ExamineEmail returns False the message is skipped and left unflagged.
                    ' Otherwise BounceAddress, BounceType and BounceData describe the current
                    ' message.
                    If bounce.ExamineEmail(email) Then
                        ' The lookup compares against the lowercased address because cache entries
                        ' are stored lowercased, so bounces that differ only in letter case count
                        ' as the same address.
                        If Settings1.BounceEmailsCache.Find(Function(n) n.Email = bounce.BounceAddress.ToLower()) Is Nothing Then

                            ' Every new bounce is recorded for the report update, whatever its
                            ' type; only types listed in DD.BounceTypes also reach BounceAddresses
                            ' for the list action.
                            EmailsToRemove.Add(New EmailsToRemoveClass() With {.Email = bounce.BounceAddress, .BounceType = Val(bounce.BounceType), .BounceData = bounce.BounceData})

                            If DD.BounceTypes.Contains(Val(bounce.BounceType)) Then
                                '' add bounce address to remove from to lists
                                If Not silentMode Then AddLog_frmProcessBounces("[+]" & bounce.BounceAddress & ", Type: " & GetBounceName(bounce.BounceType) & " (" & bounce.BounceType & "), Subj: " & email.Subject)
                                ' Addresses are lowercased and de-duplicated before the list
                                ' phase; an empty address is logged but never acted on.
                                Dim sLogEmail As String = bounce.BounceAddress
                                If sLogEmail <> "" Then
                                    sLogEmail = sLogEmail.ToLower()
                                    If Not BounceAddresses.Contains(sLogEmail) Then
                                        BounceAddresses.Add(sLogEmail)
                                    End If
                                End If
                            Else
                                If Not silentMode Then AddLog_frmProcessBounces("[-]" & bounce.BounceAddress & ", Type: " & GetBounceName(bounce.BounceType) & " (" & bounce.BounceType & "), Subj: " & email.Subject)
                            End If

                            ' Flagging with Deleted marks the message on the server. If setting
                            ' the flag fails, Exit For ends the scan before the cache Add below,
                            ' so that address stays out of the cache.
                            Select Case DD.EmailRemoveMode
                                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveNewBounceEmails
                                    If Settings1.BounceEmailsCache.Find(Function(n) n.Email = bounce.BounceAddress.ToLower()) Is Nothing Then
                                        If Not Imap.SetMailFlag(email, "Deleted", 1) Then
                                            If Not silentMode Then AddLog_frmProcessBounces("[!] " & Imap.LastErrorText)
                                            Exit For
                                        End If
                                    End If

                                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveAllBounceEmails
                                    If Not Imap.SetMailFlag(email, "Deleted", 1) Then
                                        If Not silentMode Then AddLog_frmProcessBounces("[!] " & Imap.LastErrorText)
                                        Exit For
                                    End If

                                ' DontRemove leaves the message in the folder; the address is
                                ' still added to the cache below.
                                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.DontRemove

                            End Select
                            ' Added only after the flag step. A later bounce for the same address
                            ' in this run then fails the check above and is only flagged, by remove-all, below.
                            Settings1.BounceEmailsCache.Add(New SettingsClass.BounceEmailsCacheClass() With {.Email = bounce.BounceAddress.ToLower()})

                        ElseIf DD.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveAllBounceEmails Then
                            ' An address in the cache is not acted on again, but remove-all still flags its message.
                            If Not Imap.SetMailFlag(email, "Deleted", 1) Then
                                If Not silentMode Then AddLog_frmProcessBounces("[!] " & Imap.LastErrorText)
                                Exit For
                            End If
                        End If

                    End If
                Next
            Else
                If Not Imap.LastMethodSuccess Then
                    ProcessError(Imap.LastErrorXml, silentMode)
                    Exit Try
                End If
            End If

            ' Reached whenever the block runs to its end, including after an Exit For from the
            ' message loop.
            Imap.Disconnect()

        Catch ex As Exception
            ' Exceptions from the IMAP phase are always logged and, outside silent mode, also
            ' shown in a box; execution then goes on to the list and report phases.
            Log.Write(ex)
            If Not silentMode Then
                ShowMessage(ex.Message)
            End If
        End Try

        ' Every address in BounceAddresses gets ActionMode applied in every selected list, one
        ' call per list and address pair, so 3 lists and 2 addresses make 6 calls.
        If BounceAddresses.Count > 0 Then
            '' remove bounces from lists
            If Not silentMode Then AddLog_frmProcessBounces(Translations.GetText("Emails") & " " & BounceAddresses.Count)

            Dim ListsToRemove As New List(Of Integer)
            ' CurrentListOnly acts on CurrentEmailListID alone. AllLists takes every list except
            ' those with Type -1.
            Select Case DD.ListMode
                Case SettingsClass.BounceProfileClass.ListModeEnum.CurrentListOnly
                    ListsToRemove.Add(CurrentEmailListID)
                Case SettingsClass.BounceProfileClass.ListModeEnum.AllLists
                    Dim l As List(Of SettingsClass.EmailListsClass) = GetEmailLists()
                    For Each list In l
                        If list.Type <> -1 Then
                            ListsToRemove.Add(list.ID)
                        End If
                    Next
            End Select


            For Each ListId As Integer In ListsToRemove
                For Each BounceAddress As String In BounceAddresses
                    Select Case DD.ActionMode
                        Case SettingsClass.BounceProfileClass.ActionModeEnum.Deactivate
                            If Not silentMode Then AddLog_frmProcessBounces(BounceAddress & ": " & Translations.GetText("Disabled").TrimEnd(":"c) & " (ListID: " & ListId & ")")
                            DeactivateEmailsFromList(ListId, BounceAddress)

                        Case SettingsClass.BounceProfileClass.ActionModeEnum.Remove
                            If Not silentMode Then AddLog_frmProcessBounces(BounceAddress & ": " & Translations.GetText("Removed").TrimEnd(":"c) & " (ListID: " & ListId & ")")
                            RemoveEmailsFromList(ListId, BounceAddress)

                        Case SettingsClass.BounceProfileClass.ActionModeEnum.Unsubscribe
                            If Not silentMode Then AddLog_frmProcessBounces(BounceAddress & ": " & Translations.GetText("Unsubscribed2").TrimEnd(":"c) & " (ListID: " & ListId & ")")
                            UnsubscribeEmailsFromList(ListId, BounceAddress)

                    End Select

                Next
            Next

        End If

        ' EmailsToRemove holds every new bounce regardless of DD.BounceTypes, so report rows are
        ' marked even for types the profile does not act on. The address is passed in its original
        ' case, and bounces with no report item (ID -1) are skipped.
        If EmailsToRemove.Count > 0 Then
            If Not silentMode Then AddLog_frmProcessBounces("Updating report... Email count: " & EmailsToRemove.Count)
            Dim ID As Integer
            For Each EmailToRemove In EmailsToRemove
                ID = GetReportItemIDFromEmail(EmailToRemove.Email)
                If ID <> -1 Then
                    Select Case EmailToRemove.BounceType
                        ' These types count as failures. Case Else covers GeneralEmailIsAvailable,
                        ' AutoReply_OutOfOffice, Transient, Subscribe, SuccessDSN and any unnamed
                        ' value, and records them as information with the two 0/1 arguments
                        ' swapped.
                        Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Hard,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Soft,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.GeneralEmailIsUnavailable,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.MailBlock,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Unsubscribe,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.VirusEmail,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Suspected,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Challenge,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AddressChange,
                             SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Abuse

                            ' report data to bounce failed
                            UpdateReportItem(ID, 1, 0, EmailToRemove.BounceData)

                        Case Else
                            ' bounce info
                            UpdateReportItem(ID, 0, 1, EmailToRemove.BounceData)

                    End Select
                End If
            Next
        End If

        ' Only the interactive run tells the form that processing has ended; silent runs leave the
        ' form alone.
        If Not silentMode Then EndProcessBounces()
    End Sub

    ''' <summary>
    ''' Display label for a bounce type, taken from Translations except for Abuse, which is fixed
    ''' English text. Subscribe and Unsubscribe use the keys SubscribeRequest and
    ''' UnsubscribeRequest, and a value with no Case returns Nothing.
    ''' </summary>
    Friend Function GetBounceName(v As SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum) As String
        Dim s As String
        Select Case v
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Hard
                s = Translations.GetText("Hard")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Soft
                s = Translations.GetText("Soft")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.GeneralEmailIsUnavailable
                s = Translations.GetText("GeneralEmailIsUnavailable")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.GeneralEmailIsAvailable
                s = Translations.GetText("GeneralEmailIsAvailable")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.MailBlock
                s = Translations.GetText("MailBlock")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AutoReply_OutOfOffice
                s = Translations.GetText("AutoReply_OutOfOffice")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Transient
                s = Translations.GetText("Transient")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Subscribe
                s = Translations.GetText("SubscribeRequest")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Unsubscribe
                s = Translations.GetText("UnsubscribeRequest")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.VirusEmail
                s = Translations.GetText("VirusEmail")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Suspected
                s = Translations.GetText("Suspected")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Challenge
                s = Translations.GetText("Challenge")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AddressChange
                s = Translations.GetText("AddressChange")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.SuccessDSN
                s = Translations.GetText("SuccessDSN")
            Case SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Abuse
                s = "Abuse report"
        End Select
        Return s
    End Function

    ''' <summary>
    ''' Prepends the line to the bounce form's log box, so the newest entry is on top, and rebuilds
    ''' the whole box text on every call. Calls from a worker thread are posted with BeginInvoke.
    ''' Any exception, for example from a form that is closing, is swallowed so logging never stops
    ''' the bounce run.
    ''' </summary>
    Friend Sub AddLog_frmProcessBounces(t As String)
        If frmProcessBouncesInstance IsNot Nothing Then
            Try
                If frmProcessBouncesInstance.InvokeRequired Then
                    frmProcessBouncesInstance.BeginInvoke(Sub() frmProcessBouncesInstance.txtLog.Text = t & vbNewLine & frmProcessBouncesInstance.txtLog.Text)
                Else
                    frmProcessBouncesInstance.txtLog.Text = t & vbNewLine & frmProcessBouncesInstance.txtLog.Text
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Posts the closing steps to the form's thread: an End line stamped with the current date and
    ''' time, then EnableDisable(True) on the form. The AddLog_frmProcessBounces call inside the
    ''' lambda runs on the form's thread, so it writes to the box directly.
    ''' </summary>
    Friend Sub EndProcessBounces()
        If frmProcessBouncesInstance IsNot Nothing Then
            Try
                If frmProcessBouncesInstance.InvokeRequired Then
                    frmProcessBouncesInstance.BeginInvoke(Sub()
                                                              AddLog_frmProcessBounces(Translations.GetText("End") & " " & Now.ToShortDateString() & " " & Now.ToShortTimeString)
                                                              frmProcessBouncesInstance.EnableDisable(True)
                                                          End Sub)
                End If

            Catch ex As Exception

            End Try

        End If
    End Sub


End Module
