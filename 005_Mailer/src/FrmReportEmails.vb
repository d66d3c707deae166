' Shows the per-recipient results of one report in a filterable grid. Load scales the form, builds
' the grid columns, translates the captions, loads the email list for ReportID and binds it
' through RefreshEmails. After that, each status checkbox and the debounced text filter call
' RefreshEmails, which rebinds the grid to the full list or a filtered copy; the LoadingForm flag
' blocks those calls while the form loads or the filters are reset. CellFormatting replaces status
' cell text with HTML color markup, and the copy button puts the addresses of the bound rows on
' the clipboard.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports common

Public Class FrmReportEmails

    ''' <summary>
    ''' Must be set before the form loads: Load uses it to fetch the emails, and the save button
    ''' uses it to find the report in the settings.
    ''' </summary>
    Public Property ReportID As String
    Public Property ReportName As String

    ''' <summary>
    ''' Starts True so that checkbox handlers do nothing until Load has bound the first list. The
    ''' reset button also sets it while it changes several controls.
    ''' </summary>
    Private LoadingForm As Boolean = True

    ''' <summary>
    ''' Full unfiltered result list. RefreshEmails never changes it; it binds either this list or a
    ''' new filtered list. If it is Nothing, the grid stays empty.
    ''' </summary>
    Private EmailsList As List(Of SettingsClass.ReportClass.EmailsClass)

    Private Sub FrmReportEmails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A scaling failure is swallowed, and the form keeps its designer size.
            Me.Size = New Size(Me.Size.Width * GetScalingFactor(Me), Me.Size.Height * GetScalingFactor(Me))
        Catch ex As Exception

        End Try

        ' Columns are added before any data is bound. Their order fixes the indexes that
        ' CellFormatting switches on.
        PrepareLWEmails()

        btnSaveReport.Text = Translations.GetText("SaveReport", -1)
        btnCopyEmails.Text = Translations.GetText("CopyToClipboardEmailsOnly", -1)
        txtFilter.NullText = Translations.GetText("EmailFilter", -1)
        btnResetFilter.Text = Translations.GetText("ResetFilter", -1)

        chkFailed.Text = Translations.GetText("Error", -1)
        RadLabel2.Text = Translations.GetText("SendingStatus", -1) & ":"
        RadLabel1.Text = Translations.GetText("DeliveryStatus", -1) & ":"
        chkBounceFailed.Text = Translations.GetText("Error", -1)
        chkBounceInfo.Text = Translations.GetText("Info2", -1)

        ' Keeps only the first 200 characters of the name, so a very long name cannot stretch the
        ' window title.
        If Len(ReportName) > 200 Then ReportName = Mid(ReportName, 1, 200)

        Me.Text = Translations.GetText("Report", -1) & ": " & ReportName

        EmailsList = LoadReportEmails(ReportID)

        Me.RefreshEmails()

        btnOK.Text = Translations.GetText("Close", -1)
        ' Cleared only after the first refresh, so from here on every filter change rebuilds the
        ' grid.
        LoadingForm = False
    End Sub

    Private Sub FrmReportEmails_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Closing always returns Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub PrepareLWEmails()

        GridViewPrepare(LWEmails, True)

        LWEmails.MultiSelect = True

        ' Pixel widths follow the display scaling; for example, a factor of 1.5 gives a 225 px
        ' limit for the status columns.
        Dim xColMaxLength As Integer = 150 * GetScalingFactor(Me)
        Dim xColDateOpenedWidth As Integer = 100 * GetScalingFactor(Me)

        Dim xStatisticsList As New List(Of SettingsClass.ReportClass.EmailsClass)

        Try

            ' Column indexes are Email 0, sending status 1, delivery status 2, unsubscribed 3 and
            ' error text 4. LWEmails_CellFormatting relies on these numbers, so reordering here
            ' means updating it too.
            Dim xColEmail As New GridViewTextBoxColumn("Email", "Email")
            LWEmails.Columns.Add(xColEmail)

            Dim xCreationDateColumn As New GridViewTextBoxColumn(Translations.GetText("SendingStatus", -1), "SendingStatusString")

            xCreationDateColumn.MaxWidth = xColMaxLength
            ' HTML rendering stays on so the "<html><color=...>" text set in CellFormatting is
            ' drawn in color rather than shown as raw markup.
            xCreationDateColumn.DisableHTMLRendering = False

            LWEmails.Columns.Add(xCreationDateColumn)

            Dim xBounceColumn As New GridViewTextBoxColumn(Translations.GetText("DeliveryStatus", -1), "DeliveryStatusString")

            xBounceColumn.MaxWidth = xColMaxLength
            xBounceColumn.DisableHTMLRendering = False
            LWEmails.Columns.Add(xBounceColumn)

            ' TrimEnd drops trailing colons from the translated label so the header reads without
            ' punctuation.
            Dim xUnsubscribedColumn As New GridViewTextBoxColumn(Translations.GetText("Unsubscribed2", -1).TrimEnd(":"), "StatusString")

            xUnsubscribedColumn.MaxWidth = xColMaxLength
            xUnsubscribedColumn.DisableHTMLRendering = False

            LWEmails.Columns.Add(xUnsubscribedColumn)

            Dim xErrorTextColumn As New GridViewTextBoxColumn(Translations.GetText("ErrorText", -1), "ErrorText")
            ' Wrapping lets long error messages use several lines instead of being cut off.
            xErrorTextColumn.WrapText = True
            xErrorTextColumn.DisableHTMLRendering = False

            LWEmails.Columns.Add(xErrorTextColumn)

        Catch : End Try

    End Sub

    Private Sub RefreshEmails()
        ' Unbinding first makes sure each refresh starts from an empty grid.
        LWEmails.DataSource = Nothing

        ' Both the filter and each address are lowercased, so matching is a case-insensitive
        ' substring test.
        Dim xFilter As String = Trim(txtFilter.Text)
        If xFilter <> "" Then xFilter = xFilter.ToLower

        If EmailsList IsNot Nothing Then
            ' With every box checked and no filter text, the original list is bound directly, so
            ' every entry shows whatever its category.
            If chkSuccess.Checked = True And chkFailed.Checked = True And chkUnsubscribed.Checked = True And chkOK2.Checked = True And
                chkBounceFailed.Checked = True And chkBounceInfo.Checked = True And xFilter = "" Then
                LWEmails.DataSource = EmailsList
                Return
            End If

            ' An entry is added when it matches at least one checked category, and the Contains
            ' checks keep it from being added twice. For example, a Processed entry with
            ' BounceInfo, with both chkSuccess and chkBounceInfo checked, is added once.
            Dim xList = New List(Of SettingsClass.ReportClass.EmailsClass)
            For Each xEmail In EmailsList
                If xFilter = "" OrElse xEmail.Email.ToLower.Contains(xFilter) Then
                    If chkSuccess.Checked = True AndAlso xEmail.SendingStatus = SettingsClass.ReportClass.SendingStatusEnum.Processed Then
                        If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                    End If

                    If chkFailed.Checked = True AndAlso xEmail.SendingStatus = SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                    End If

                    ' This category covers entries that did not fail and have no viewing status
                    ' recorded (the list is Nothing or empty).
                    If chkOK2.Checked = True Then
                        If xEmail.ViewingStatus Is Nothing OrElse xEmail.ViewingStatus.Count = 0 Then
                            If xEmail.SendingStatus <> SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                                If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                            End If
                        End If
                    End If

                    ' The bounce and unsubscribe categories skip Failed sends, so a failed entry
                    ' can only appear through chkFailed.
                    If chkBounceFailed.Checked = True AndAlso xEmail.ViewingStatus IsNot Nothing AndAlso xEmail.ViewingStatus.Contains(SettingsClass.ReportClass.ViewingStatusEnum.BounceFailed) AndAlso xEmail.SendingStatus <> SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                    End If

                    If chkBounceInfo.Checked = True AndAlso xEmail.ViewingStatus IsNot Nothing AndAlso xEmail.ViewingStatus.Contains(SettingsClass.ReportClass.ViewingStatusEnum.BounceInfo) AndAlso xEmail.SendingStatus <> SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                    End If

                    If chkUnsubscribed.Checked = True AndAlso xEmail.ViewingStatus IsNot Nothing AndAlso xEmail.ViewingStatus.Contains(SettingsClass.ReportClass.ViewingStatusEnum.Unsubscribed) AndAlso xEmail.SendingStatus <> SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        If Not xList.Contains(xEmail) Then xList.Add(xEmail)
                    End If

                End If
            Next
            LWEmails.DataSource = xList
        End If

    End Sub

    Private Sub chkSuccess_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkSuccess.ToggleStateChanged
        ' Ignored during load and reset; the code that set the flag calls RefreshEmails itself
        ' afterwards.
        If LoadingForm = True Then Return

        RefreshEmails()
    End Sub

    Private Sub chkFailed_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkFailed.ToggleStateChanged
        If LoadingForm = True Then Return

        RefreshEmails()
    End Sub

    Private Sub LWEmails_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles LWEmails.CellFormatting
        ' Cells that are not visible keep their text unchanged.
        If Not e.CellElement.IsElementVisible Then Exit Sub

        Dim xCellIndex = e.CellElement.ColumnIndex
        Select Case xCellIndex
            Case 1         'Sending status
                Dim xEmail = DirectCast(e.Row.DataBoundItem, SettingsClass.ReportClass.EmailsClass)
                If xEmail IsNot Nothing Then
                    ' Selected or current rows get white text. Otherwise Processed is green and
                    ' Failed is red, and any other status keeps its bound text.
                    If e.Row.IsSelected OrElse e.Row.IsCurrent Then
                        e.CellElement.Text = "<html><color='white'>" & xEmail.SendingStatusString
                    Else
                        Select Case xEmail.SendingStatus
                            Case SettingsClass.ReportClass.SendingStatusEnum.Processed
                                e.CellElement.Text = "<html><color='green'>" & xEmail.SendingStatusString
                            Case SettingsClass.ReportClass.SendingStatusEnum.Failed
                                e.CellElement.Text = "<html><color='red'>" & xEmail.SendingStatusString
                        End Select
                    End If
                End If
            Case 2
                Dim xEmail = DirectCast(e.Row.DataBoundItem, SettingsClass.ReportClass.EmailsClass)
                If xEmail IsNot Nothing Then
                    ' A failed send has no delivery result, so the cell is blanked.
                    If xEmail.SendingStatus = SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        e.CellElement.Text = ""
                    Else
                        If e.Row.IsSelected OrElse e.Row.IsCurrent Then
                            e.CellElement.Text = "<html><color='white'>" & xEmail.DeliveryStatusString
                        Else
                            ' Only the exact string "OK" is green; any other delivery text is red.
                            If xEmail.DeliveryStatusString = "OK" Then
                                e.CellElement.Text = "<html><color='green'>OK"
                            Else
                                e.CellElement.Text = "<html><color='red'>" & xEmail.DeliveryStatusString
                            End If
                        End If
                    End If
                End If
            Case 3
                Dim xEmail = DirectCast(e.Row.DataBoundItem, SettingsClass.ReportClass.EmailsClass)
                If xEmail IsNot Nothing Then
                    If xEmail.SendingStatus = SettingsClass.ReportClass.SendingStatusEnum.Failed Then
                        e.CellElement.Text = ""
                    Else
                        ' "Yes" appears only when the viewing statuses include Unsubscribed;
                        ' otherwise the cell is left blank.
                        If xEmail.ViewingStatusString IsNot Nothing AndAlso xEmail.ViewingStatus.Contains(SettingsClass.ReportClass.ViewingStatusEnum.Unsubscribed) Then
                            If e.Row.IsSelected OrElse e.Row.IsCurrent Then
                                e.CellElement.Text = "<html><color='white'>" & Translations.GetText("Yes", -1)
                            Else
                                e.CellElement.Text = "<html><color='red'>" & Translations.GetText("Yes", -1)
                            End If
                        Else
                            e.CellElement.Text = ""
                        End If
                    End If
                End If
            ' Error text is gray unless the row is selected or current.
            Case 4
                Dim xEmail = DirectCast(e.Row.DataBoundItem, SettingsClass.ReportClass.EmailsClass)
                If xEmail IsNot Nothing Then
                    If e.Row.IsSelected OrElse e.Row.IsCurrent Then
                        e.CellElement.Text = "<html><color='white'>" & xEmail.ErrorText
                    Else
                        e.CellElement.Text = "<html><color='gray'>" & xEmail.ErrorText
                    End If
                End If
        End Select
    End Sub


    Private Sub chkUnsubscribed_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkUnsubscribed.ToggleStateChanged
        If LoadingForm = True Then Return

        RefreshEmails()
    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles btnSaveReport.Click
        ' The report is looked up in the settings by ID; if no report has that ID, the click does
        ' nothing.
        Dim xReport = _Settings.Settings1.Reports.Find(Function(m) m.ID = ReportID)
        If xReport IsNot Nothing Then
            SaveReportButtonClick(xReport)
        End If
    End Sub

    Private Sub btnCopyEmails_Click(sender As Object, e As EventArgs) Handles btnCopyEmails.Click
        Try
            ' Writes one address per line and counts them, so the message shows how many were
            ' copied.
            Dim xClipboardBuilder As New Text.StringBuilder
            Dim xCount As Integer = 0
            ' Goes over the rows bound right now, so the current filters decide what is copied.
            For Each xRow As GridViewRowInfo In LWEmails.Rows
                Dim xEmail = TryCast(xRow.DataBoundItem, SettingsClass.ReportClass.EmailsClass)
                If xEmail IsNot Nothing Then
                    xClipboardBuilder.AppendLine(xEmail.Email)
                    xCount += 1
                End If
            Next
            Clipboard.SetText(xClipboardBuilder.ToString)
            MsgBox(Translations.GetText("EmailsCopiedToClipboard", -1) & " (" & xCount & ")", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Clipboard or other failures are logged and shown instead of being thrown.
            Log.Write(ex)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub chkOK2_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkOK2.ToggleStateChanged
        If LoadingForm = True Then Return

        RefreshEmails()

    End Sub

    Private Sub chkBounceFailed_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkBounceFailed.ToggleStateChanged
        If LoadingForm = True Then Return

        RefreshEmails()

    End Sub

    Private Sub chkBounceInfo_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkBounceInfo.ToggleStateChanged
        If LoadingForm = True Then Return

        RefreshEmails()

    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        If LoadingForm = True Then Return
        ' Turning the timer off and back on restarts its interval, so the grid refreshes once
        ' typing pauses, not on every keystroke.
        tmrUpdateTextFilter.Enabled = False
        tmrUpdateTextFilter.Enabled = True
    End Sub

    Private Sub tmrUpdateTextFilter_Tick(sender As Object, e As EventArgs) Handles tmrUpdateTextFilter.Tick
        ' Turned off first so each restart of the timer gives a single refresh.
        tmrUpdateTextFilter.Enabled = False
        RefreshEmails()
    End Sub

    Private Sub btnResetFilter_Click(sender As Object, e As EventArgs) Handles btnResetFilter.Click
        ' Setting the flag keeps the six checkbox changes from each refreshing the grid, and keeps
        ' the text change from starting the timer; one refresh follows at the end.
        LoadingForm = True

        txtFilter.Text = ""
        chkSuccess.Checked = True
        chkFailed.Checked = True
        chkOK2.Checked = True
        chkBounceFailed.Checked = True
        chkBounceInfo.Checked = True
        chkUnsubscribed.Checked = True

        LoadingForm = False

        RefreshEmails()
    End Sub
End Class
