' Runs SpamAssassin in test mode on the file named by EmlFile on a background worker and shows the
' total score and a trimmed report. Load scales and localizes the form, hides the page tabs, shows
' the waiting page with a zero score, then starts BWCheck. DoWork reads the score from the report,
' filters the rule lines, and passes both to ShowSAResults. ShowSAResults moves to the UI thread,
' switches to the results page and calls DrawScore. If EmlFile does not exist, nothing is reported
' and the waiting bar keeps running.
Imports common.Translations
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class FrmSpamCheck
    Public Property EmlFile As String
    Private Sub FrmSpamCheck_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub FrmSpamCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If scaling fails, the error is ignored and the form keeps its designer size.
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        Me.Text = GetText("SpamCheck", -1)
        RadLabel1.Text = GetText("PleaseWait", -1)
        lblCalculating.Text = GetText("CalculatingSpam", -1)

        Try
            lblScore.Size = New Size(lblScore.Size.Width * _Other.GetScalingFactor(Me), lblScore.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception

        End Try

        ' Collapses the first child of the strip element, so pages change here through
        ' SelectedPage rather than through visible tabs.
        DirectCast(TabsSpam.ViewElement, RadPageViewStripElement).Children(0).Visibility = ElementVisibility.Collapsed
        TabsSpam.SelectedPage = RadPageViewPage1
        RadWaitingBar1.StartWaiting()


        ' Shows a zero score in the green band while the check runs. DrawScore also replaces the
        ' lblCalculating text set above with the score caption.
        DrawScore(0)

        'setup the font to a mono one: Consolas probably, or at least some free monospace detected from the system
        txtSpamCheck.Font = New Font(FontFamily.GenericMonospace, txtSpamCheck.Font.Size)

        BWCheck.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Picks colours by band: up to 2 is green, above 2 up to 6.2 is yellow, and above 6.2 is red.
    ''' For example, 5.0 is yellow and 6.3 is red.
    ''' </summary>
    Private Sub DrawScore(Score As Double)
        lblScore.Visible = True
        ProgressSpamScore.Visible = True
        lblCalculating.Text = GetText("SPAMScore", -1)
        If Score <= 2 Then
            lblScore.Text = Score
            lblScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
            lblScore.ForeColor = Color.White
            ProgressSpamScore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            ProgressSpamScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))

        ElseIf Score > 2 And Score <= 6.2 Then
            lblScore.Text = Score
            lblScore.ForeColor = Color.White
            lblScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer))
            ProgressSpamScore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            ProgressSpamScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer))
        ElseIf Score > 6.2 Then
            lblScore.Text = Score
            lblScore.ForeColor = Color.White
            lblScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            ProgressSpamScore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            ProgressSpamScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        End If
    End Sub

    Private Sub BWCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWCheck.DoWork
        If IO.File.Exists(EmlFile) Then
            Try
                'call spamassassin.exe on the eml file and capture its report
                Dim outputSA As String = common.Module1.RunExternalExe(Application.StartupPath & "\sa\spamassassin.exe", Chr(34) & EmlFile & Chr(34) & " -t -x") 'check the eml

                Dim SpamScore As Double = 0
                Dim Details As String = ""

                Dim ln As String = Environment.NewLine ' the line break that RunExternalExe writes
                Dim taget_line As String = "content analysis details:"
                Dim Start, Finish As Integer
                ' InStr is 1-based and case-insensitive here. It returns 0 when the header is
                ' missing, in which case the score stays 0 and the whole output is filtered.
                Start = InStr(outputSA, taget_line, CompareMethod.Text)
                If Start <> 0 Then
                    Start = InStr(Start + Len(taget_line), outputSA, "(", CompareMethod.Text)
                    Finish = InStr(Start + 1, outputSA, "points,", CompareMethod.Text)

                    If Finish <> 0 Then
                        ' For a header such as "Content analysis details: (7.3 points, ...)",
                        ' Start sits on "(" and Finish on "points,". Mid then takes "7.3 ", Trim
                        ' removes the space, and Val parses it with a dot separator to give 7.3.
                        SpamScore = Val(Trim(Mid(outputSA, Start + 1, Finish - Start - 1)))
                        ' Keeps the text from the line break after the score onward, dropping
                        ' everything above it.
                        outputSA = Mid(outputSA, InStr(Finish, outputSA, ln))
                    End If
                End If

                'alleggerisci il contenuto da mostrare
                Dim saLines() As String = Split(outputSA, ln)
                ' A single element means no line break was found, and then Details stays empty.
                If Not saLines Is Nothing AndAlso saLines.Count > 1 Then
                    For Each l As String In saLines
                        If Trim(l) <> "" Then
                            ' Drops rule lines whose points column is 0.0 or -0.0.
                            If Not Trim(l).TrimStart("-"c).StartsWith("0.0 ") Then
                                ' Lines indented by ten spaces are not copied into Details.
                                If Not l.StartsWith("          ") Then
                                    Details &= l & vbNewLine
                                End If


                            End If
                        End If
                    Next
                End If

                ShowSAResults(SpamScore, Details)
            Catch ex As Exception
                ' On any failure the score shows as 0 and the exception message takes the place of
                ' the report.
                ShowSAResults(0, ex.Message)
                MsgBox(ex.Message)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Wraps the command line in single quotes; for example, ("sa.exe", "-t") gives "'sa.exe -t'",
    ''' and empty arguments give "'sa.exe'".
    ''' </summary>
    Private Function Format(filename As String, arguments As String) As String
        Return "'" & filename & (If(String.IsNullOrEmpty(arguments), String.Empty, " " & arguments)) & "'"
    End Function

    Private Delegate Sub ShowSAResultsDelegate(ByVal Points As Double, Details As String)
    Private Sub ShowSAResults(ByVal Points As Double, Details As String)
        If Not Me.InvokeRequired Then
            RadWaitingBar1.StopWaiting()
            TabsSpam.SelectedPage = RadPageViewPage2
            DrawScore(Points)
            txtSpamCheck.Text = Details
        Else
            ' Called from the worker thread, so it posts itself to the UI thread with BeginInvoke.
            ' This returns without waiting, letting DoWork finish.
            Me.BeginInvoke(New ShowSAResultsDelegate(AddressOf ShowSAResults), Points, Details)
        End If
    End Sub
End Class
