' Dialog that collects export settings for verified email addresses: output format, target file,
' delimiter, which statuses to include and which columns to write. A timer polls the format radio
' buttons and enables or disables the matching controls. Toggling any status checkbox starts a
' background count over MainModule.ValidatorData, and a generation counter makes sure only the
' newest count reaches the label. The OK button checks the selections, stores the chosen format in
' FileMode and closes the dialog with DialogResult.OK.
Imports System.Threading
Imports System.Threading.Tasks

Imports KellermanSoftware.NetEmailValidation
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Enumerations
Imports common
Imports Telerik.WinControls

Public Class FrmSaveFile
    ''' <summary>
    ''' Stays True until Load has set all texts, so status toggles before then start no count; Load
    ''' clears it and then runs the first count itself.
    ''' </summary>
    Private LoadingForm As Boolean = True
    ''' <summary>
    ''' Backing field for FileMode; it is 0 until an OK click records a format (1 to 4).
    ''' </summary>
    Private _FileMode As Integer
    ''' <summary>
    ''' Counted up on the UI thread for each count started; only the latest count updates the label.
    ''' </summary>
    Private RefreshGeneration As Integer = 0

    ''' <summary>
    ''' Polls the radio buttons on each tick rather than reacting to change events. If several
    ''' radios report Checked, the last test wins; if none does, FormatMode stays 0 and the CSV
    ''' layout is shown. This numbering differs from FileMode: here text is 2, while the OK handler
    ''' uses 4.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Dim FormatMode As Integer = 0
        If radioCSV.CheckState = Windows.Forms.CheckState.Checked Then FormatMode = 0
        If radioExcel.CheckState = Windows.Forms.CheckState.Checked Then FormatMode = 1
        If radioText.CheckState = Windows.Forms.CheckState.Checked Then FormatMode = 2
        If radioClipboard.CheckState = Windows.Forms.CheckState.Checked Then FormatMode = 3

        ' CSV enables everything, Excel drops only the delimiter, text keeps just the file path,
        ' and clipboard disables every file and column control.
        Select Case FormatMode
            Case 0
                cmbDelim.Enabled = True
                txtFile.Enabled = True
                btnBrowse.Enabled = True
                listChecked.Enabled = True

                btnColumnCheckAll.Enabled = True
                btnColumnUNCheckAll.Enabled = True

            Case 1
                cmbDelim.Enabled = False
                txtFile.Enabled = True
                btnBrowse.Enabled = True
                listChecked.Enabled = True

                btnColumnCheckAll.Enabled = True
                btnColumnUNCheckAll.Enabled = True

            Case 2
                cmbDelim.Enabled = False
                txtFile.Enabled = True
                btnBrowse.Enabled = True
                listChecked.Enabled = False

                btnColumnCheckAll.Enabled = False
                btnColumnUNCheckAll.Enabled = False

            Case 3
                cmbDelim.Enabled = False
                txtFile.Enabled = False
                btnBrowse.Enabled = False
                listChecked.Enabled = False

                btnColumnCheckAll.Enabled = False
                btnColumnUNCheckAll.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Builds the status list on the UI thread, where the checkboxes can be read, counts on a
    ''' thread-pool task, then posts the result back with BeginInvoke.
    ''' </summary>
    Private Sub EmailsToSaveCountRefresh()
        If Not LoadingForm Then
            Dim ShowStatuses As New List(Of VerifierEnum)

            If chkUnknown.Checked Then
                ShowStatuses.Add(VerifierEnum.NotChecked)
            End If

            If chkValid.Checked Then
                ShowStatuses.Add(VerifierEnum.Valid)
            End If

            If chkInvalid.Checked Then
                ShowStatuses.Add(VerifierEnum.Invalid)
            End If

            If chkTemp.Checked Then
                ShowStatuses.Add(VerifierEnum.Temp)
            End If

            If chkNotSure.Checked Then
                ShowStatuses.Add(VerifierEnum.NotSure)
            End If

            ' RefreshGeneration is only changed and compared on the UI thread, so no lock is
            ' needed. Example: two quick toggles create generations 5 and 6; if count 5 finishes
            ' last, it sees RefreshGeneration = 6 and is dropped, so the label never shows a stale
            ' total.
            RefreshGeneration += 1
            Dim Generation As Integer = RefreshGeneration
            System.Threading.Tasks.Task.Run(
                Sub()
                    ' Runs off the UI thread and reads MainModule.ValidatorData.Items from there.
                    Dim Count As Integer = GetEmailsToSaveCount(ShowStatuses)
                    Me.BeginInvoke(Sub()
                                       If Generation = RefreshGeneration Then
                                           lblEmailsCount.Text = Translations.GetText("EmailsToExport") & " " & Count
                                       End If
                                   End Sub)
                End Sub
                    )
        End If
    End Sub


    ''' <summary>
    ''' Same status selection as the refresh, but counts on the calling thread so OK can rely on the
    ''' current checkbox state instead of a label that may still lag behind.
    ''' </summary>
    Private Function GetEmailsToSaveCountSync() As Integer
        Dim ShowStatuses As New List(Of VerifierEnum)

        If chkUnknown.Checked Then
            ShowStatuses.Add(VerifierEnum.NotChecked)
        End If

        If chkValid.Checked Then
            ShowStatuses.Add(VerifierEnum.Valid)
        End If

        If chkInvalid.Checked Then
            ShowStatuses.Add(VerifierEnum.Invalid)
        End If

        If chkTemp.Checked Then
            ShowStatuses.Add(VerifierEnum.Temp)
        End If

        If chkNotSure.Checked Then
            ShowStatuses.Add(VerifierEnum.NotSure)
        End If

        Return GetEmailsToSaveCount(ShowStatuses)
    End Function


    ''' <summary>
    ''' Adds one filtered count per selected status, so each status costs a full pass over Items.
    ''' Contains means a status listed twice is still counted once, and an empty list gives 0.
    ''' Example: Items holds 3 Valid and 2 Invalid, and the list is {Valid, Temp}; the result is 3 +
    ''' 0 = 3.
    ''' </summary>
    Private Function GetEmailsToSaveCount(EmailStatuses As List(Of VerifierEnum)) As Integer
        Dim Res As Integer = 0

        If MainModule.ValidatorData Is Nothing Then Return 0

        If EmailStatuses.Contains(VerifierEnum.NotChecked) Then
            Res += MainModule.ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.NotChecked).Count
        End If

        If EmailStatuses.Contains(VerifierEnum.Valid) Then
            Res += MainModule.ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.Valid).Count
        End If

        If EmailStatuses.Contains(VerifierEnum.Invalid) Then
            Res += MainModule.ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.Invalid).Count
        End If

        If EmailStatuses.Contains(VerifierEnum.Temp) Then
            Res += MainModule.ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.Temp).Count
        End If

        If EmailStatuses.Contains(VerifierEnum.NotSure) Then
            Res += MainModule.ValidatorData.Items.Where(Function(m) m.Status = VerifierEnum.NotSure).Count
        End If

        Return Res
    End Function

    Private Sub FrmSaveFile_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Scales width and height by the same factor. Any exception is swallowed and the form
            ' keeps its design size.
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception

        End Try

        Text = Translations.GetText("ExportEmails")
        RadGroupBox1.Text = Translations.GetText("Format")
        RadGroupBox2.Text = Translations.GetText("Status")
        RadGroupBox3.Text = Translations.GetText("Columns")

        btnHelp.Text = Translations.GetText("Help")
        btnCancel.Text = Translations.GetText("Cancel")

        radioCSV.Text = Translations.GetText("CSVFile")
        radioExcel.Text = Translations.GetText("ExcelFile2")
        radioText.Text = Translations.GetText("TextFile2")
        radioClipboard.Text = Translations.GetText("Clipboard2")

        RadLabel1.Text = Translations.GetText("File") & ":"
        btnBrowse.Text = Translations.GetText("Browse")

        RadLabel2.Text = Translations.GetText("Delim")

        btnColumnCheckAll.Text = common.Translations.GetText("CheckAll")
        btnColumnUNCheckAll.Text = common.Translations.GetText("UncheckAll")

        btnStatusCheckAll.Text = common.Translations.GetText("CheckAll")
        btnStatusUNcheckAll.Text = common.Translations.GetText("UncheckAll")

        chkUnknown.Text = common.Translations.GetText("NotVerified")
        chkValid.Text = common.Translations.GetText("Valid")
        chkInvalid.Text = Translations.GetText("Invalid")
        chkNotSure.Text = common.Translations.GetText("Indefinite")
        chkTemp.Text = common.Translations.GetText("Temporary")

        chkRemoveAfterExport.Text = common.Translations.GetText("RemoveExported")

        ' Indices map 0 to Tab, 1 to Comma and 2 to Semicolon, so SelectedIndex 2 makes Semicolon
        ' the default.
        cmbDelim.Items.Clear()
        cmbDelim.Items.Add(Translations.GetText("Tab"))
        cmbDelim.Items.Add(Translations.GetText("Comma"))
        cmbDelim.Items.Add(Translations.GetText("Semicolon"))
        cmbDelim.SelectedIndex = 2

        ' Cleared only after the texts are set. The count then has to be started explicitly,
        ' because toggles before this point were ignored.
        LoadingForm = False
        EmailsToSaveCountRefresh()
    End Sub

    ''' <summary>
    ''' Reapplies the theme on every invalidation of the form.
    ''' </summary>
    Private Sub FrmSaveFile_Invalidated(sender As Object, e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated
        ApplyTheme(Me)
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: at least one status, a non-zero count, then per-format path and
    ''' column checks. Each failure shows a message and leaves the dialog open. If no radio reports
    ''' Checked, FileMode keeps its earlier value, no case matches, and the dialog closes with OK.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        If Not chkUnknown.Checked AndAlso Not chkValid.Checked AndAlso Not chkInvalid.Checked AndAlso Not chkNotSure.Checked AndAlso Not chkTemp.Checked Then
            MsgBox(common.Translations.GetText("ChooseOneStatus"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Counts synchronously, so the UI waits while Items is scanned.
        If GetEmailsToSaveCountSync() = 0 Then
            MsgBox(common.Translations.GetText("NoDataForExport"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Maps CSV to 1, Excel to 2, clipboard to 3 and text to 4. Each test can overwrite the one
        ' before it.
        If radioCSV.CheckState = Windows.Forms.CheckState.Checked Then
            FileMode = 1
        End If

        If radioExcel.CheckState = Windows.Forms.CheckState.Checked Then
            FileMode = 2
        End If

        If radioClipboard.CheckState = Windows.Forms.CheckState.Checked Then
            FileMode = 3
        End If


        If radioText.CheckState = Windows.Forms.CheckState.Checked Then
            FileMode = 4
        End If


        ' Clipboard (3) needs neither a path nor columns. Text (4) needs a path but no column
        ' check, which matches the timer disabling listChecked for text.
        Select Case FileMode
            Case 1
                If txtFile.Text = "" Then
                    MsgBox(common.Translations.GetText("ChooseFile"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim IsChecked As Boolean = False
                ' Scans every item without stopping early; one item set to On is enough. An empty
                ' column list fails the check.
                For Each item As ListViewDataItem In listChecked.Items
                    If item.CheckState = ToggleState.On Then IsChecked = True
                Next

                If Not IsChecked Then
                    MsgBox(common.Translations.GetText("ChooseOneColumn"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Case 2
                If txtFile.Text = "" Then
                    MsgBox(common.Translations.GetText("ChooseFile"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Dim IsChecked As Boolean = False
                For Each item As ListViewDataItem In listChecked.Items
                    If item.CheckState = ToggleState.On Then IsChecked = True
                Next

                If Not IsChecked Then
                    MsgBox(common.Translations.GetText("ChooseOneColumn"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Case 4
                If txtFile.Text = "" Then
                    MsgBox(common.Translations.GetText("ChooseFile"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
        End Select

        ' Setting DialogResult on a modal form closes it and returns this value to ShowDialog.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Builds the save filter from the selected format, for example "CSV file (*.csv)|*.csv". The
    ''' Browse button is disabled for clipboard by the timer. The path changes only if the user
    ''' confirms the dialog.
    ''' </summary>
    Private Sub RadButton1_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click

        Dim StrExt, StrExt2 As String

        If radioCSV.CheckState = Windows.Forms.CheckState.Checked Then
            StrExt = "csv"
            StrExt2 = "CSV file"
        End If

        If radioExcel.CheckState = Windows.Forms.CheckState.Checked Then
            StrExt = "xlsx"
            StrExt2 = "Excel file"
        End If

        If radioText.CheckState = Windows.Forms.CheckState.Checked Then
            StrExt = "txt"
            StrExt2 = "Text file"
        End If

        Using sfd As New SaveFileDialog
            sfd.Filter = StrExt2 & " (*." & StrExt & ")|*." & StrExt
            If sfd.ShowDialog = System.Windows.Forms.DialogResult.OK Then txtFile.Text = sfd.FileName
        End Using
    End Sub

    ''' <summary>
    ''' Each checkbox that actually changes state raises ToggleStateChanged, so this can start up to
    ''' five counts. The generation check keeps only the result of the last one.
    ''' </summary>
    Private Sub btnStatusCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnStatusCheckAll.Click
        chkUnknown.Checked = True
        chkValid.Checked = True
        chkInvalid.Checked = True
        chkNotSure.Checked = True
        chkTemp.Checked = True
    End Sub

    Private Sub btnStatusUNcheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnStatusUNcheckAll.Click
        chkUnknown.Checked = False
        chkValid.Checked = False
        chkInvalid.Checked = False
        chkNotSure.Checked = False
        chkTemp.Checked = False
    End Sub

    ''' <summary>
    ''' Column choices do not affect the email count; only the status checkboxes do.
    ''' </summary>
    Private Sub btnColumnCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnColumnCheckAll.Click
        For Each item As ListViewDataItem In listChecked.Items
            item.CheckState = ToggleState.On
        Next
    End Sub

    Private Sub btnColumnUNCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnColumnUNCheckAll.Click
        For Each item As ListViewDataItem In listChecked.Items
            item.CheckState = ToggleState.Off
        Next
    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        ' Opens the manual page for the export dialog.
        GoManual(common.Module1.ManualPageEnum.ehksport_kontaktov)
    End Sub

    ''' <summary>
    ''' Export format chosen at OK: 1 CSV, 2 Excel, 3 clipboard, 4 text. It stays 0 if OK never
    ''' reached this assignment.
    ''' </summary>
    Public Property FileMode() As Integer
        Get
            Return _FileMode
        End Get
        Set(ByVal value As Integer)
            _FileMode = value
        End Set
    End Property

    ''' <summary>
    ''' All five status handlers call the same refresh, so any toggle recounts with the full current
    ''' selection.
    ''' </summary>
    Private Sub chkUnknown_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkUnknown.ToggleStateChanged
        EmailsToSaveCountRefresh()
    End Sub

    Private Sub chkValid_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkValid.ToggleStateChanged
        EmailsToSaveCountRefresh()
    End Sub

    Private Sub chkInvalid_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkInvalid.ToggleStateChanged
        EmailsToSaveCountRefresh()
    End Sub

    Private Sub chkNotSure_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkNotSure.ToggleStateChanged
        EmailsToSaveCountRefresh()
    End Sub

    Private Sub chkTemp_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkTemp.ToggleStateChanged
        EmailsToSaveCountRefresh()
    End Sub
End Class
