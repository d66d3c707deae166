' Helpers for the verifier: DPI scaling for forms, collecting unique addresses from free text,
' exporting checked addresses as a plain list or a delimited file, picking a random usable script,
' and counting substrings. Both exports walk the shared ValidatorData.Items collection. They keep
' only items whose Status, converted with Val, is one of the requested VerifierEnum values.
' GetScript reads Settings1, which LoadSettings fills, so settings must be loaded before any
' script is picked.
Imports System.Drawing.Imaging
Imports Telerik.WinControls.Elements
Imports Telerik.WinControls.UI
Imports System.Management
Imports System.Text
Imports System.IO
Imports System.Web

Imports common.ValidatorDataClass
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

Module _Other

    ''' <summary>
    ''' Returns horizontal DPI divided by 100, so 96 DPI gives 0.96 and 144 DPI gives 1.44. If
    ''' creating graphics fails, the value stays 0 and falls back to 1.
    ''' </summary>
    Public Function GetScalingFactor(ByVal frm As Telerik.WinControls.UI.RadForm) As Double
        Dim ScalingFactor As Double = 0
        Try
            Using g As Graphics = frm.CreateGraphics()
                ScalingFactor = g.DpiX / 100.0F
            End Using
        Catch
        End Try
        If ScalingFactor = 0 Then
            ScalingFactor = 1
        End If
        Return ScalingFactor
    End Function

    ''' <summary>
    ''' Same calculation for a standard WinForms form.
    ''' </summary>
    Public Function GetScalingFactor(ByVal frm As Form) As Double
        Dim ScalingFactor As Double = 0
        Try
            Using g As Graphics = frm.CreateGraphics()
                ScalingFactor = g.DpiX / 100.0F
            End Using
        Catch
        End Try
        If ScalingFactor = 0 Then
            ScalingFactor = 1
        End If
        Return ScalingFactor
    End Function

    ''' <summary>
    ''' Appends to EmailsList each distinct address in sText that the list does not already hold.
    ''' The HashSet skips repeats within the text, and Find skips addresses already in the list.
    ''' Matching ignores case but both checks compare exactly, so addresses differing only in case
    ''' are both kept. StopButtonPressed is passed by reference and checked on each match, so
    ''' setting it elsewhere ends the scan; matches gathered so far are still appended.
    ''' </summary>
    Public Function GetEmailsFromPlainText(ByVal EmailsList As List(Of String), ByVal sText As String, ByRef StopButtonPressed As Boolean)
        Dim rx As New Regex("[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,6}", RegexOptions.IgnoreCase)
        Dim UniqueList As New HashSet(Of String)
        Dim m As Match = rx.Match(sText)
        Do While m.Success
            If StopButtonPressed Then Exit Do
            If Not UniqueList.Contains(m.Value) Then
                Dim f As String =
                    EmailsList.Find(
                    Function(s)
                        Return s = m.Value
                    End Function)
                If f Is Nothing Then
                    UniqueList.Add(m.Value)
                End If

            End If
            m = m.NextMatch()
        Loop
        ' New addresses are added only after the scan, in whatever order the HashSet enumerates
        ' them.
        For Each s As String In UniqueList
            EmailsList.Add(s)
        Next


    End Function

    ''' <summary>
    ''' Returns one line per item whose Val(Status) is in EmailStatuses; a status of "1" converts to
    ''' 1, which equals VerifierEnum.Valid.
    ''' </summary>
    Friend Function ExportContacts(ByVal EmailStatuses As List(Of VerifierEnum)) As String
        Dim InternalCount As Integer = 0
        Dim sb As New StringBuilder()
        For Each d As ValidatorDataClassItem In ValidatorData.Items
            InternalCount = InternalCount + 1
            If EmailStatuses.Contains(Val(d.Status)) Then
                sb.AppendLine(d.Email)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Prepares a field for CSV: Nothing becomes empty and each quote is doubled, so say "hi"
    ''' becomes say ""hi"". Line breaks become spaces so each record stays on one line.
    ''' </summary>
    Private Function ReplaceVal(ByVal s As String) As String
        If s Is Nothing Then
            s = ""
        End If
        s = Replace(s, """", """""")
        s = Replace(s, vbLf, " ")
        s = Replace(s, vbCr, " ")
        Return s
    End Function

    ''' <summary>
    ''' Overwrites FileName with a header of the Fields2 names, then one row per matching item with
    ''' its values in the same order. Returns False after logging and showing the message on any
    ''' failure outside the per-field Try.
    ''' </summary>
    Friend Function ExportCSV(ByVal FileName As String,
                              ByVal Fields2 As List(Of String),
                              ByVal Delim As String,
                              ByVal EmailStatuses As List(Of VerifierEnum)) As Boolean
        Try

            Dim s_end As String = """"
            Dim wr As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FileName, False)
            Dim CurrRow As String = ""
            For Each s As String In Fields2
                CurrRow = CurrRow & s & Delim
            Next
            If CurrRow.EndsWith(Delim) Then
                ' CChar keeps only Delim's first character, and TrimEnd removes every trailing
                ' copy of it.
                CurrRow = CurrRow.TrimEnd(CChar(Delim))
            End If
            wr.WriteLine(CurrRow)
            Dim InternalCount As Integer = 0
            Dim ItemsRead As Integer = 0
            For Each dv As ValidatorDataClassItem In ValidatorData.Items
                InternalCount = InternalCount + 1
                ItemsRead = ItemsRead + 1
                ' The counter resets after passing 1000, so progress prints at item 1001, then
                ' 2002, one line every 1001 items.
                If InternalCount > 1000 Then
                    InternalCount = 0
                    Console.WriteLine(ItemsRead)
                End If

                CurrRow = ""
                If EmailStatuses.Contains(Val(dv.Status)) Then
                    For Each s As String In Fields2
                        Try
                            Dim vll As String = ""
                            vll = dv.GetPropertyValue(s)
                            vll = ReplaceVal(vll)
                            If vll <> "" Then
                                ' Values containing the delimiter or a quote are wrapped in
                                ' quotes; ReplaceVal has already doubled the quotes, so with a
                                ' comma delimiter a,b"c is written as "a,b""c".
                                If vll.Contains(Delim) OrElse vll.Contains(s_end) Then
                                    CurrRow = CurrRow & s_end & vll & s_end & Delim
                                    Continue For
                                End If
                            End If
                            CurrRow = CurrRow & vll & Delim
                        Catch ex As Exception
                        End Try
                    Next
                    If CurrRow.EndsWith(Delim) Then
                        ' Only the final delimiter is removed, so trailing empty fields keep their
                        ' separators.
                        CurrRow = CurrRow.Substring(0, CurrRow.Length - Delim.Length)
                    End If
                    ' A row can still be empty, for example with a single blank field or when
                    ' every field read throws; such rows are skipped.
                    If CurrRow <> "" Then
                        wr.WriteLine(CurrRow)
                    End If
                End If
            Next

            If wr IsNot Nothing Then
                wr.Close()
            End If
        Catch ex As Exception
            ' The message box runs on a pool thread, so the caller gets False without waiting for
            ' the box to close.
            Task.Run(
                Sub()
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Sub)
            Log.Write(ex)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns a random script whose Status is OK. Returns Nothing when there are no scripts, none
    ''' is OK, or an error occurs.
    ''' </summary>
    Friend Function GetScript() As SettingsClass.ScriptClass
        Try
            If Settings1.Scripts Is Nothing OrElse Settings1.Scripts.Count = 0 Then Exit Try
            Dim HasOK As Boolean = False
            For Each sc As SettingsClass.ScriptClass In Settings1.Scripts
                If sc.Status = SettingsClass.ScriptStatus.OK Then HasOK = True
            Next
            ' This check guarantees at least one OK entry, which is what lets the retry loop below
            ' end.
            If Not HasOK Then Exit Try
            Dim len As Integer
            ' Draws indices from 0 to Count-1 until it hits an OK script; with 4 scripts, Rnd 0.8
            ' gives Int(3.2) = 3. A single script is taken as index 0, already known to be OK.
            Do
                If Settings1.Scripts.Count = 1 Then
                    len = 0
                Else
                    Randomize()
                    len = CInt(Int(Rnd() * Settings1.Scripts.Count))
                End If
            Loop While Settings1.Scripts(len).Status <> SettingsClass.ScriptStatus.OK
            Return Settings1.Scripts(len)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Counts occurrences of Find in Text, including overlapping ones, because each search resumes
    ''' one character after the last hit: "aaa" holds "aa" twice. InStr positions are 1-based, and
    ''' empty input returns 0.
    ''' </summary>
    Friend Function CountTexts(ByVal [Text] As String, ByVal Find As String) As Integer
        Dim Cnt As Integer = 0
        If [Text] = "" OrElse Find = "" Then
            Return 0
        End If
        Try
            Dim StartIndex As Integer = 1
            Do
                Dim InStr_ As Integer = InStr(StartIndex, [Text], Find)
                If InStr_ = 0 Then Exit Do
                StartIndex = InStr_ + 1
                Cnt = Cnt + 1
            Loop
        Catch ex As Exception
        End Try
        Return Cnt
    End Function
End Module
