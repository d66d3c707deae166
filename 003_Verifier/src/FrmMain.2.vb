' Runs e-mail address verification for the main form and exports results to Excel. DoVerifier
' starts one task per unchecked item and throttles them by Settings1.NumThreads. Each task runs
' DoVerifier2, which can reserve a slot on a script and then calls Verify. Verify applies local
' filters, the Kellerman EmailValidation check and optional remote script checks, and DoVerifier2
' writes the outcome back into ValidatorData.Items. The shared lists ScriptIDs, VerifierThreads
' and ValidatorData.Items are locked while they are changed, and UI updates are posted to the form
' thread with BeginInvoke.
Imports System.Web
Imports Telerik.WinControls.UI
Imports System.Net
Imports System.IO
Imports KellermanSoftware.NetEmailValidation
Imports System.Text
Imports System.Threading
Imports common
Imports ClosedXML
Imports ClosedXML.Excel
Imports KellermanSoftware
Imports Newtonsoft

Partial Public Class FrmMain

    Inherits RadForm

    ''' <summary>
    ''' Grid listing the addresses being worked on right now; RefreshLiveThreads rebinds it to
    ''' VerifierThreads.
    ''' </summary>
    Friend WithEvents LWThreads As Telerik.WinControls.UI.RadGridView

    ''' <summary>
    ''' Writes the chosen fields to a temporary semicolon CSV through ExportCSV, reads it back into
    ''' a string array, then saves that array as a one-sheet workbook at FileName. It returns True
    ''' once the CSV step succeeds; a failure while building the workbook is logged and shown, but
    ''' the return value stays True.
    ''' </summary>
    Private Function ExportExcel(ByVal FileName As String, ByVal Fields2 As List(Of String), ByVal EmailStatuses As List(Of VerifierEnum)) As Boolean


        ' Fixed temporary path in the app data folder; any leftover copy is deleted first so
        ' ExportCSV starts from an empty file.
        Dim sTmpCSV As String = GetAppDataPath() & "\tmp-csv-to-xls.csv"
        Try
            If IO.File.Exists(sTmpCSV) Then IO.File.Delete(sTmpCSV)
        Catch
        End Try

        If ExportCSV(sTmpCSV, Fields2, ";", EmailStatuses) Then
            ' VB upper bounds are inclusive, so this holds Items.Count + 1 rows and Fields2.Count
            ' + 1 columns.
            Dim ArrayExcel(ValidatorData.Items.Count, Fields2.Count) As String
            Dim RowsNum As UInteger = 0
            Dim ColumnsNum As UInteger = 0
            Using SR As New StreamReader(sTmpCSV, Encoding.UTF8)
                Dim csv_Row As UInteger = 0
                Do Until SR.EndOfStream
                    Try
                        Dim Line As String = SR.ReadLine
                        ' Splits on ';', the same delimiter passed to ExportCSV just above.
                        Dim Fields() = Line.Split(Chr(59))
                        Dim csv_Column As UInteger = 0
                        For Each F In Fields
                            ' Strips every double quote from the field, including quotes inside
                            ' the value.
                            Dim F2 As String = F.Replace(Chr(34), "")
                            ArrayExcel(csv_Row, csv_Column) = F2
                            csv_Column += 1
                            ' Keeps at most Fields2.Count columns per row; extra split pieces are
                            ' dropped.
                            If csv_Column = Fields2.Count Then Exit For
                        Next
                        ' ColumnsNum keeps the widest row seen, so the write loop below covers
                        ' every filled column.
                        ColumnsNum = If(ColumnsNum < csv_Column, csv_Column, ColumnsNum)
                        csv_Row += 1
                    Catch ex As Exception
                        ' A line that throws is written to the console and is not counted in
                        ' csv_Row.
                        Console.WriteLine(ex.Message)
                    End Try
                Loop
                RowsNum = csv_Row
            End Using

            'Write
            Try
                Using Wb As New XLWorkbook(XLEventTracking.Disabled)
                    Dim Ws As IXLWorksheet = Wb.AddWorksheet

                    ' Array indexes are zero-based while worksheet cells start at 1, hence the +1
                    ' offsets below. With no rows read, neither loop runs and an empty sheet is
                    ' saved.
                    For i = 0 To RowsNum - 1
                        For k = 0 To ColumnsNum - 1
                            Dim T As String = ArrayExcel(i, k)

                            'excel cell limit
                            If T <> "" AndAlso T.Length > (1024 * 32) - 2 Then
                                ' Cuts a value to 32766 characters (1024*32 - 2), keeping it under
                                ' the per-cell text limit.
                                T = Mid(T, 1, (1024 * 32) - 2)
                            End If

                            Ws.Cell(CInt(i + 1), CInt(k + 1)).Value = T
                        Next
                    Next

                    ' Column widths are fitted after all cells are filled.
                    Ws.Columns.AdjustToContents()
                    Wb.SaveAs(FileName)
                End Using
            Catch ex As Exception
                Log.Write(ex)
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

            Try
                If IO.File.Exists(sTmpCSV) Then IO.File.Delete(sTmpCSV)
            Catch
            End Try
            Return True
        Else
            MsgBox("Error", MsgBoxStyle.Exclamation)
            Return False
        End If
    End Function

    ''' <summary>
    ''' The settings button and the settings menu item share this handler.
    ''' </summary>
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click, menuProgramSettings.Click
        ShowSettings()
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally, optionally on its scripts tab. The dialog result is not
    ''' used.
    ''' </summary>
    Private Sub ShowSettings(Optional ShowScriptsTab As Boolean = False)
        Using F As New FrmSettings
            F.ShowScriptsTab = ShowScriptsTab
            If F.ShowDialog(Me) = 0 Then

            End If
        End Using
    End Sub


    ''' <summary>
    ''' Worker body for one address, run on a pool task from DoVerifier. In scripts mode it first
    ''' reserves a slot on the chosen script, then registers the address as live, verifies it and
    ''' writes Log and Status back to the item with the matching ID. Finally it releases the script
    ''' slot and deregisters the address.
    ''' </summary>
    Private Sub DoVerifier2(ByRef ScriptIDs As List(Of ScriptProcessingIDsClass), ByVal LI_Email As String, ByVal LI_ID As String)

        Try
            Dim Script As SettingsClass.ScriptClass = Nothing
            ' Polls every 100 ms until the picked script has fewer than Settings1.ScriptThreadsNum
            ' users. The check and the increment happen under one lock, so two workers cannot take
            ' the last slot together. For example, with a limit of 2 and two workers already on
            ' script X, a third worker waits until one of them decrements.
            If Settings1.VerifierMode = VerifierMode.Full_WithScripts Then
                Script = GetScript()
                Do
                    Threading.Thread.Sleep(100)
                    SyncLock ScriptIDs
                        Dim se As ScriptProcessingIDsClass = ScriptIDs.Find(Function(v) v.ID = Script.ID)
                        If se Is Nothing Then
                            se = New ScriptProcessingIDsClass() With {.ID = Script.ID}
                            ScriptIDs.Add(se)
                        End If
                        If se.NumThreads < Settings1.ScriptThreadsNum Then
                            se.NumThreads += 1
                            Exit Do
                        End If
                    End SyncLock
                Loop
            End If

            ' VerifierThreads feeds the live-threads grid; the entry is removed after the Try so
            ' it also goes when verification throws.
            SyncLock VerifierThreads
                VerifierThreads.Add(New VerifierThreadsClass With {.Email = LI_Email, .ID = LI_ID})
            End SyncLock

            ' Each worker builds and prepares its own validator instance, so Verify can set
            ' FromEmail on it without affecting other workers.
            Dim Validator1 As New KellermanSoftware.NetEmailValidation.EmailValidation("YOUR_LICENSE_USER", "YOUR_LICENSE_KEY")
            PrepareValidator1(Validator1)

            Dim VerifierResult As VerifierResultClass = Verify(LI_Email, Validator1, Script)

            SyncLock ValidatorData.Items
                ' The item is looked up by ID under the list lock. If no item matches, the result
                ' is dropped.
                Dim vI As ValidatorDataClass.ValidatorDataClassItem = ValidatorData.Items.Find(Function(m) m.ID = LI_ID)
                If vI IsNot Nothing Then
                    vI.Log = VerifierResult.Log
                    vI.Status = Val(VerifierResult.Status)
                End If
            End SyncLock
            Dim A As New Action(Sub()
                                    RefreshVerifierRow(LI_ID)
                                End Sub)
            ' Row refresh is posted to the UI thread and only while the form is visible.
            If Me.Visible Then Me.BeginInvoke(A)

            ' Gives back the slot taken above so waiting workers for the same script can proceed.
            If Settings1.VerifierMode = VerifierMode.Full_WithScripts Then
                SyncLock ScriptIDs
                    Dim se As ScriptProcessingIDsClass = ScriptIDs.Find(Function(v) v.ID = Script.ID)
                    If se IsNot Nothing Then
                        se.NumThreads -= 1
                    End If
                End SyncLock
            End If

        Catch ex As Exception
            Log.Write(ex)
        End Try

        SyncLock VerifierThreads
            VerifierThreads.RemoveAll(Function(m) m.ID = LI_ID)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Cancellation source shared by DoVerifier and VerifyScript; it must be created before
    ''' DoVerifier runs because both read its token directly.
    ''' </summary>
    Friend _tokenSource As CancellationTokenSource

    ''' <summary>
    ''' Queues verification of every NotChecked item and limits how many run at once. Whenever the
    ''' task count reaches a multiple of Settings1.NumThreads, it blocks until one finishes and
    ''' removes it from the list. With NumThreads = 4, adding the 4th task waits for one to end
    ''' (back to 3), and every later add again reaches 4 and waits. Settings1.NumThreads must be at
    ''' least 1, because Mod by zero throws.
    ''' </summary>
    Friend Sub DoVerifier()


        Dim Tasks As New List(Of Task)

        Dim ScriptIDs As New List(Of ScriptProcessingIDsClass)

        For Each LINE In ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.NotChecked)
            ' Copies to locals so each task's lambda captures this item's values.
            Dim sEmail As String = LINE.Email
            Dim sID As String = LINE.ID
            Console.WriteLine("tasks: " & Tasks.Count)
            Tasks.Add(Task.Factory.StartNew(Function() As Object
                                                DoVerifier2(ScriptIDs, sEmail, sID)
                                                Return 0
                                            End Function, _tokenSource.Token))
            If Tasks.Count Mod Settings1.NumThreads = 0 Then
                Try
                    ' WaitAny also returns early on cancellation by throwing
                    ' OperationCanceledException, which is caught below.
                    Dim Index As Integer = Task.WaitAny(Tasks.ToArray, _tokenSource.Token)
                    Tasks.RemoveAt(Index)
                Catch ex As OperationCanceledException
                    Console.WriteLine("cancelled")
                End Try
            End If
            ' Stops queuing new tasks once cancellation is requested; tasks already started keep
            ' running.
            If _tokenSource.IsCancellationRequested Then Exit For
        Next

        'Wait for finish
        Do
10:             Threading.Thread.Sleep(500)
            ' Ends the run on cancellation or when no item is still NotChecked. It does not wait
            ' on the tasks themselves, so an item whose worker never writes a status back keeps
            ' this loop polling until cancellation.
            If _tokenSource.IsCancellationRequested Then Exit Do
            If Not ValidatorData.Items.Find(Function(m) CInt(m.Status) = Val(VerifierEnum.NotChecked)) Is Nothing Then
            Else
                Exit Do
            End If
        Loop While True

20:         EndVerify()

        ' Final refresh of stats, elapsed time and live threads after EndVerify.
        RefreshVerifierDataStats()
        RefreshTime()

        'ative threads
        RefreshLiveThreads()
    End Sub

    ''' <summary>
    ''' Checks one address and returns a status plus a readable log. Local filters run first
    ''' (temporary list, blacklist, domain zone), then the library check, then optional script
    ''' checks. Any Exit Try skips the remaining checks but still reaches the direct-connection
    ''' post-processing and the closing separator line.
    ''' </summary>
    Friend Function Verify(ByVal sEmail As String, ByVal Validator1 As KellermanSoftware.NetEmailValidation.EmailValidation, Optional ByVal VerifyViaScript As SettingsClass.ScriptClass = Nothing) As VerifierResultClass
        Console.WriteLine("Verify: " & sEmail & " " & Settings1.VerifierMode)
        Dim Result As New VerifierResultClass

        'default should be Invalid - often its empty
        Result.Status = VerifierEnum.Invalid

        ' Marker searched for in the library log by the direct-connection post-processing below.
        Const SMTP_Pass As String = "Pass : SMTP Connect"

        Try

            '1 - Filters Temporary
            If Settings1.Email_Temporary AndAlso Settings1.TemporaryList_List IsNot Nothing Then
                For Each line In Settings1.TemporaryList_List
                    If InStr(sEmail, line, CompareMethod.Text) Then
                        Result.Status = VerifierEnum.Temp
                        Result.Log = "> Temporary email check: Failed"
                        Exit Try
                    End If
                Next
            End If

            '2 - Filters BLACKLIST
            If Settings1.Email_BlackList AndAlso Settings1.BlackList_List IsNot Nothing Then
                For Each line In Settings1.BlackList_List
                    If InStr(sEmail, line, CompareMethod.Text) Then
                        Result.Status = VerifierEnum.Invalid
                        Result.Log = "> Blacklist check: Failed"
                        Exit Try
                    End If
                Next
            End If

            '3 - This is not from Kellerman
            If Settings1.Email_FilterByDomainZone AndAlso Settings1.EmailDomainFilterExtension IsNot Nothing AndAlso sEmail.Contains("@") Then
                ' Takes the text after the first '@'; "a@b@c" gives "b".
                Dim Domain As String = Split(sEmail, "@")(1)
                If Domain <> "" Then
                    ' Mode 0 treats the list as a deny list (reject if the domain ends with any
                    ' entry). Mode 1 treats it as an allow list (reject unless it ends with one).
                    ' EndsWith here is case-sensitive.
                    Select Case Settings1.DomainZoneFilterMode
                        Case 0
                            If Settings1.EmailDomainFilterExtension.Find(Function(m) Domain.EndsWith(m)) IsNot Nothing Then
                                Result.Status = VerifierEnum.Invalid
                                Result.Log = "> Domain Zone Check: Failed"
                                Exit Try
                            End If
                        Case 1
                            If Settings1.EmailDomainFilterExtension.Find(Function(m) Domain.EndsWith(m)) Is Nothing Then
                                Result.Status = VerifierEnum.Invalid
                                Result.Log = "> Domain Zone Check: Failed"
                                Exit Try
                            End If
                    End Select

                End If
            End If


            ' Picks a sender address uniformly from the configured list, with an index from 0 to
            ' Count - 1, or uses the fixed fallback when the list is empty.
            If Settings1.FromEmail_List IsNot Nothing AndAlso Settings1.FromEmail_List.Count > 0 Then
                Dim Index As Integer
                If Settings1.FromEmail_List.Count > 1 Then
                    Index = New Random().Next(Settings1.FromEmail_List.Count)
                Else
                    Index = 0
                End If
                Validator1.FromEmail = Settings1.FromEmail_List(Index)
            Else
                Validator1.FromEmail = "your_email@domain.com"
            End If

            Dim oResult As KellermanSoftware.NetEmailValidation.Result = Validator1.ValidEmail(sEmail)
            ' A missing library result counts as NotSure rather than the Invalid default.
            If oResult Is Nothing Then
                Result.Status = VerifierEnum.NotSure
                Result.Log = "Unknown result"
                Exit Try
            End If

            If oResult.IsValid Then
                Result.Log = oResult.Log
                ' A catch-all domain accepts any mailbox, so a library pass there is downgraded to
                ' NotSure with the tip text.
                If oResult.CatchAllDomain = True Then
                    Result.Log &= vbNewLine & " " & GetText("CatchAllTip1", -1)
                    Result.Status = VerifierEnum.NotSure
                Else
                    Result.Status = VerifierEnum.Valid
                End If

            Else
                Result.Log = oResult.Log
                Result.Status = VerifierEnum.Invalid
                ' Appends a marker for the library's failure reason. Only Temporary changes the
                ' status (to Temp); every other reason stays Invalid.
                Select Case oResult.Status
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.BlackList
                        Result.Log &= vbNewLine & " * BLACKLISTED *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Blocked
                        Result.Log &= vbNewLine & " * BLOCKED *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.BlankEmail
                        Result.Log &= vbNewLine & " * EMAIL ADDRESS BLANK *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.ExceptionOccurred
                        Result.Log &= vbNewLine & " * EXCEPTION OCCURED *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Syntax
                        Result.Log &= vbNewLine & " * SYNTAX *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.CatchAll
                        Result.Log &= vbNewLine & " * CATCH-ALL *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.CurseWords
                        Result.Log &= vbNewLine & " * CURSE WORDS *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Temporary
                        Result.Log &= vbNewLine & " * TEMPORARY EMAIL *"
                        Result.Status = VerifierEnum.Temp
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.FakeEmailAddress
                        Result.Log &= vbNewLine & " * FAKE EMAIL *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Free
                        Result.Log &= vbNewLine & " * FREE EMAIL *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.UnknownDomainExtension
                        Result.Log &= vbNewLine & " * UNKNOWN DOMAIN EXTENSION *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.FailedMailboxCheck
                        Result.Log &= vbNewLine & " * FAILED MAILBOX CHECK *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.FailedMXCheck
                        Result.Log &= vbNewLine & " * FAILED MX CHECK *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.NoPublicWebSite
                        Result.Log &= vbNewLine & " * NO PUBLIC WEBSITE *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.SmtpConnectFailed
                        Result.Log &= vbNewLine & " * SMTP CONNECT FAILED *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Typo
                        Result.Log &= vbNewLine & " * FAILED TYPO *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.Disconnection
                        Result.Log &= vbNewLine & " * DISCONNECTION *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.GrayListed
                        Result.Log &= vbNewLine & " * GRAY LIST *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.MailboxQuotaExceeded
                        Result.Log &= vbNewLine & " * MAILBOX QUOTA EXCEEDED*"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.FailedMXServer
                        Result.Log &= vbNewLine & " * FAILED MX SERVER *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.MaximumExceeded
                        Result.Log &= vbNewLine & " * MAXIMUM EXCEED *"
                    Case KellermanSoftware.NetEmailValidation.ValidationStatus.TimedOut
                        Result.Log &= vbNewLine & " * TIMEOUT *"
                End Select
            End If

            'Verify via script
            If Settings1.VerifierMode = VerifierMode.Full_WithScripts Then
                ' Script checks run only when the library passed and DoVerifier2 supplied a
                ' script. VerifyScript can overwrite Status, including a NotSure set above.
                If oResult.IsValid AndAlso VerifyViaScript IsNot Nothing Then
                    VerifyScript(VerifyViaScript.ID, VerifyViaScript.URL, sEmail, Result, Validator1.FromEmail)
                    If Settings1.Email_CatchAll AndAlso Result.Status = VerifierEnum.Valid Then
                        'Max 1 iteration
                        VerifyScript(VerifyViaScript.ID, VerifyViaScript.URL, GenerateCatchAllEmail(sEmail), Result, Validator1.FromEmail)
                        If Result.Status = VerifierEnum.Invalid Then
                            Result.Status = VerifierEnum.Valid
                        ElseIf Result.Status = VerifierEnum.Valid Then
                            Result.Log &= vbNewLine & " " & GetText("CatchAllTip1", -1)
                            Result.Status = VerifierEnum.NotSure
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            'Error happened when validating this email address
            Result.Status = VerifierEnum.Invalid
            ' Any exception during checking marks the address Invalid and replaces the whole log
            ' with the cleaned exception message.
            Result.Log = ReplaceKellermanTexts(ex.Message)
        End Try

        ' Runs only for a Valid result in direct-connection mode with the mailbox check on. It
        ' looks for log patterns where the library assumed validity after an ambiguous server
        ' reply.
        If Settings1.VerifierMode = VerifierMode.Full_DirectConnection AndAlso Settings1.Email_MailBox AndAlso Result.Status = VerifierEnum.Valid Then
            Dim NewLog As String = Result.Log
            Dim CountTexts As Integer = _Other.CountTexts(NewLog, SMTP_Pass)
            ' When the marker is counted twice, the log is cut just after the start of its last
            ' occurrence, so only text before the second SMTP pass is examined. For example, if
            ' the last marker starts at position 120, the first 120 characters are kept. Other
            ' counts keep the full log.
            If CountTexts = 1 Then
            ElseIf CountTexts = 2 Then
                Dim FindSubResultAt As Integer = InStrRev(NewLog, SMTP_Pass)
                If FindSubResultAt <> 0 Then
                    NewLog = Mid(NewLog, 1, FindSubResultAt)
                End If
            End If

            If NewLog <> "" Then
                'Try to detect patterns for incorrect Valid result

                'This is Invalid (happens often) - want to detect and from Invalid make Valid - which is incorrect

                Try
                    Dim Text1 As String = "No such user!"
                    Dim Text2 As String = "Restricted or busy server, cannot determine if email is valid. Assuming valid."
                    ' An explicit "No such user!" next to the "assuming valid" note means the
                    ' mailbox was rejected, so the status becomes Invalid.
                    If NewLog.Contains(Text1) AndAlso NewLog.Contains(Text2) Then
                        Dim A As String = "> Our fix, invalid email - " & Text1
                        Result.Log &= vbNewLine & " " & A
                        Result.Status = VerifierEnum.Invalid
                    End If
                Catch ex As Exception
                End Try

                'Cannot connect to SMTP server - if from Valid to NotSure - this is NotSure

                Try
                    ' Rechecks Valid because the block above may already have set Invalid.
                    If Result.Status = VerifierEnum.Valid Then
                        Dim Text1 As String = "Cannot connect to SMTP server"
                        Dim Text2 As String = "Restricted or busy server, cannot determine if email is valid. Assuming valid."
                        If NewLog.Contains(Text1) AndAlso NewLog.Contains(Text2) Then
                            Dim A As String = "> Our fix, notsure email - " & Text1
                            Result.Log &= vbNewLine & " " & A
                            Result.Status = VerifierEnum.NotSure
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        ' Every result ends with a separator line, including early exits and exceptions.
        Result.Log &= Environment.NewLine & "----------------------------------------"
        Return Result
    End Function

    Private Function GenerateCatchAllEmail(ByVal sEmail As String) As String
        If sEmail <> "" AndAlso sEmail.Contains("@") Then
            Dim BeforeAt As String = sEmail.Split("@")(0)
            Dim NewBeforeAt As String = ""
            For m = 1 To BeforeAt.Length
                NewBeforeAt &= Mid(BeforeAt, m, 1) & Int(Rnd() * 10)
            Next
            Return NewBeforeAt & "@" & sEmail.Split("@")(1)
        Else
            Return sEmail
        End If
    End Function

    ''' <summary>
    ''' Asks a remote script to run an SMTP dialogue for EmailToCheck and folds the reply into r.
    ''' The request is JSON encoded as UTF-8 Base64 in the AllParams query parameter, and the reply
    ''' is expected as Base64 JSON with an "Attempts" object holding "Attempt0", "Attempt1" and so
    ''' on. Verify does not read the return value.
    ''' </summary>
    Private Function VerifyScript(ByVal ScriptID As String, ByVal URL As String, ByVal EmailToCheck As String, ByRef r As VerifierResultClass, ByVal Validator_FromEmail As String) As Boolean

        ' After cancellation the result is left untouched.
        If _tokenSource.IsCancellationRequested Then Exit Function
        Try
            r.Log &= Environment.NewLine & "> Verify via script: " & URL & Environment.NewLine
            Dim VerifierScriptRequest1 As New VerifierScriptRequestClass
            VerifierScriptRequest1.ID = ScriptID
            VerifierScriptRequest1.Email = EmailToCheck
            VerifierScriptRequest1.EmptyMail = False
            VerifierScriptRequest1.MailFrom = Validator_FromEmail
            Dim EncryptedStringRequest As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(Json.JsonConvert.SerializeObject(VerifierScriptRequest1)))

            Dim EncryptedStringResponse As String = ""
            Try
                EncryptedStringResponse = New WebClient().DownloadString(URL & "?AllParams=" & EncryptedStringRequest)
            Catch ex As Exception
                r.Log &= Environment.NewLine & ex.Message
                r.Status = VerifierEnum.Invalid
            End Try
            If EncryptedStringResponse <> "" Then
                EncryptedStringResponse = Encoding.UTF8.GetString(Convert.FromBase64String(EncryptedStringResponse))
                Dim Parsed As Json.Linq.JObject = Json.Linq.JObject.Parse(EncryptedStringResponse)
                If Parsed("Attempts") IsNot Nothing Then
                    ' Count is the number of children under "Attempts", used to address the
                    ' attempts by name from "Attempt0" upward.
                    Dim CountAttempts As Integer = Parsed("Attempts").Count
                    If CountAttempts > 0 Then
                        Dim AttemptsParsed As Json.Linq.JObject = Json.Linq.JObject.Parse(Parsed("Attempts").ToString)

                        For i = 0 To CountAttempts - 1
                            Dim oT As Json.Linq.JObject = Json.Linq.JObject.Parse(AttemptsParsed("Attempt" & i).ToString)
                            If oT IsNot Nothing Then
                                ' Walks each attempt's properties down to tokens with a name and
                                ' value, read through late binding. Query lines get a "> " prefix
                                ' and responses get "< ".
                                For Each lineJtoken In oT.Children
                                    Dim LOG As String = ""
                                    For Each lineLines In lineJtoken.Children
                                        For Each lineToken As Object In lineLines.Children()
                                            Dim nm = lineToken.name.ToLower
                                            If nm = "query" Then
                                                LOG &= Environment.NewLine & "> " & lineToken.Value.ToString
                                            ElseIf nm = "response" Then
                                                LOG &= Environment.NewLine & "< " & lineToken.Value.ToString
                                            ElseIf nm = "code" Then
                                                Dim Code As Integer = Val(lineToken.value.ToString)
                                                'Check code
                                                Select Case Code
                                                    ' Each code seen overwrites the status, so the last
                                                    ' code of the last attempt decides. For example,
                                                    ' codes 220, 250 then 550 end as Invalid. Codes 220,
                                                    ' 250, 251, 452 and 552 count as accepted and 421 as
                                                    ' NotSure. 450, the listed 5xx codes and anything
                                                    ' above 500 count as Invalid. Other codes, such as
                                                    ' 354 or exactly 500, leave the status as it was.
                                                    Case 220, 250, 251, 452, 552
                                                        'Accepted
                                                        r.Status = VerifierEnum.Valid
                                                    Case 421
                                                        r.Status = VerifierEnum.NotSure
                                                    Case 450
                                                        r.Status = VerifierEnum.Invalid
                                                    Case 510
                                                        r.Status = VerifierEnum.Invalid
                                                    Case 511
                                                        r.Status = VerifierEnum.Invalid
                                                    Case 550
                                                        r.Status = VerifierEnum.Invalid
                                                    Case 553
                                                        r.Status = VerifierEnum.Invalid
                                                    Case 554
                                                        r.Status = VerifierEnum.Invalid
                                                    Case Is > 500
                                                        r.Status = VerifierEnum.Invalid
                                                    Case Else
                                                        'Leave valid - dont process unknown code 
                                                End Select
                                            End If
                                        Next
                                    Next
                                    ' Each attempt's dialogue is appended to the result log as one
                                    ' block.
                                    r.Log &= LOG & Environment.NewLine
                                Next
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' A parse or decode failure marks the address Invalid and replaces the whole log,
            ' dropping the lines written earlier in this call.
            r.Status = VerifierEnum.Invalid
            r.Log = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Timer tick that refreshes stats, elapsed time and the live-threads grid while a run is in
    ''' progress.
    ''' </summary>
    Private Sub tmrRefreshProgress_Tick(sender As Object, e As EventArgs) Handles tmrRefreshProgress.Tick
        RefreshVerifierDataStats()
        RefreshTime()
        RefreshLiveThreads()
    End Sub

    Private Sub RefreshTime()
        ' Elapsed time is taken on the calling thread and only the label update is posted to the
        ' UI thread. The "hh" format shows the hours part without days, so 25 hours displays as
        ' 01:00:00.
        Dim TimeDiff As TimeSpan = Now.Subtract(Settings1.ValidationStartTime)
        Me.BeginInvoke(New Action(Sub()
                                      lblTime.Text = TimeDiff.ToString("hh\:mm\:ss")
                                  End Sub))
    End Sub

    Private Sub RefreshLiveThreads()
        Me.BeginInvoke(New Action(Sub()
                                      ' Clearing DataSource first makes the grid rebind to the
                                      ' current contents of the same VerifierThreads list.
                                      LWThreads.DataSource = Nothing
                                      LWThreads.DataSource = VerifierThreads
                                  End Sub))
    End Sub

End Class
