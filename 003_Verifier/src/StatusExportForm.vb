' A dialog for choosing which email statuses and result categories to export, and how to export
' them (delimiter and text, Excel or CSV format). Choices are kept with VB's
' GetSetting/SaveSetting under two application names, "Verifier" and "SalesDialer". When the form
' is shown, it fills the status list from validator data, then the delimiter combo, and then loads
' the saved settings. Its title shows a count of records. OK saves the common settings first and
' the status settings second, and only then sets the dialog result.
Imports telerik.WinControls
Imports telerik.WinControls.UI
Imports common.modGeneral
Imports common.modGeneralExport
Imports common.modGeneralLog_Common
Imports Verifier.DModule
Imports Verifier.Globals
Imports Verifier.CModule
Imports common.modGeneralDatabase

Public Class StatusExportForm

    ''' <summary>
    ''' Both status check-all buttons set this to True, whether they check or uncheck the list.
    ''' </summary>
    Dim ClickedCheckAll As Boolean
    ''' <summary>
    ''' Holds the Value of the last status item found checked during loading. It stays 0 when no
    ''' item is checked.
    ''' </summary>
    Dim tryNumber As Integer = 0

    Sub New()
        InitializeComponent()
        'Scale Form and all its component
        TelerikScale.ScaleForm(Me)
    End Sub

    Private Sub LoadCommonSettings()
        Try
            ' GetSetting returns a string such as "True", and VB converts it to Boolean here. The
            ' False default becomes "False" when nothing has been saved yet.
            Me.chkValid.Checked = GetSetting("Verifier", "Configuration", "Valid", False)
            Me.chkUnknown.Checked = GetSetting("Verifier", "Configuration", "Unknown", False)
            Me.chkTemp.Checked = GetSetting("Verifier", "Configuration", "Temporary", False)
            Me.chkNotSure.Checked = GetSetting("Verifier", "Configuration", "NotSure", False)
            Me.chkInvalid.Checked = GetSetting("Verifier", "Configuration", "Invalid", False)

            ' This runs after LoadDelimValues in the Shown handler and clears the combo again,
            ' refilling it with plain strings. The saved ComboDelim text set below is therefore
            ' the delimiter the user finally sees.
            SetComboDelimValues()
            Dim ComboDelim As String = GetSetting("SalesDialer", "Configuration", "ComboDelim", "Semi-Colon")
            cmbDelim.Text = ComboDelim
            cmbDelim.AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend
            cmbDelim.AutoCompleteSource = Windows.Forms.AutoCompleteSource.ListItems

            ' The defaults select Excel when no format has been saved before.
            Me.radioText.Checked = GetSetting("SalesDialer", "Configuration", "FormatTXT", False)
            Me.radioExcel.Checked = GetSetting("SalesDialer", "Configuration", "FormatExcel", True)
            Me.radioCSV.Checked = GetSetting("SalesDialer", "Configuration", "FormatCSV", False)

        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub

    Private Sub LoadEmailStatuses()
        Try
            listChecked.Items.Clear()

            'Add the items
            For Each validatorClass As Verifier.ValidatorDataClass In Verifier.CModule.GetValidatorData(1)
                ' Each status becomes an item whose text is its Status and whose value is its Id.
                ' The Id is also the settings key read below.
                listChecked.Items.Add(validatorClass.Status, validatorClass.Id)

                'Set the checked state from config
                For Each item As RadListDataItem In listChecked.Items
                    ' The key is the item's Id under SalesDialer, the same key SaveStatusConfig
                    ' writes, so checked states survive between runs.
                    item.Checked = GetSetting("SalesDialer", "Configuration", item.Value.ToString, False)
                    If item.Checked = True Then tryNumber = item.Value
                    ' These buttons appear only when at least one status was loaded.
                    btnStatusCheckAll.Visible = True
                    btnStatusUNcheckAll.Visible = True
                Next
            Next

        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the four delimiter choices, each with identical text and value. It then picks the
    ''' saved one or falls back to Semi-Colon.
    ''' </summary>
    Private Sub LoadDelimValues()
        Try
            Me.cmbDelim.Items.Clear()

            Dim _key As RadListDataItem
            Dim keys As New List(Of RadListDataItem)

            _key = New RadListDataItem
            _key.Value = "Semi-Colon"
            _key.Text = "Semi-Colon"
            keys.Add(_key)

            _key = New RadListDataItem
            _key.Value = "Comma"
            _key.Text = "Comma"
            keys.Add(_key)

            _key = New RadListDataItem
            _key.Value = "Tab"
            _key.Text = "Tab"
            keys.Add(_key)

            _key = New RadListDataItem
            _key.Value = "Character"
            _key.Text = "Character"
            keys.Add(_key)

            Me.cmbDelim.Items.AddRange(keys.ToArray)
            cmbDelim.AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend
            cmbDelim.AutoCompleteSource = Windows.Forms.AutoCompleteSource.ListItems

            Dim defaultDelim As String = "Semi-Colon"
            Dim delim As String = GetSetting("SalesDialer", "Configuration", "ComboDelim", defaultDelim)

            ' FindStringExact returns -1 for a saved value that is not among the four choices,
            ' which sends it to the Semi-Colon fallback.
            If Me.cmbDelim.FindStringExact(delim) <> -1 Then
                Me.cmbDelim.Text = delim
            Else
                Me.cmbDelim.Text = "Semi-Colon"
            End If


            'For now always default back to Semi-Colon
            Me.cmbDelim.Text = "Semi-Colon"
        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try

    End Sub

    Private Sub btnAllColumnsCheckAll_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnAllColumnsUncheckAll_Click(sender As Object, e As EventArgs)
    End Sub


    Private Sub btnStatusCheckAll_Click(sender As Object, e As EventArgs) Handles btnStatusCheckAll.Click
        ClickedCheckAll = True
        Me.listChecked.SetItemCheckedRange(0, Me.listChecked.Items.Count - 1, True)
    End Sub

    Private Sub btnStatusUNcheckAll_Click(sender As Object, e As EventArgs) Handles btnStatusUNcheckAll.Click
        ClickedCheckAll = True
        Me.listChecked.SetItemCheckedRange(0, Me.listChecked.Items.Count - 1, False)
    End Sub


    ''' <summary>
    ''' The checkbox values go under "Verifier" and the delimiter and format values under
    ''' "SalesDialer", matching the sections LoadCommonSettings reads them from.
    ''' </summary>
    Sub SaveCommonSettings()
        Try
            SaveSetting("Verifier", "Configuration", "Valid", Me.chkValid.Checked)
            SaveSetting("Verifier", "Configuration", "Unknown", Me.chkUnknown.Checked)
            SaveSetting("Verifier", "Configuration", "Temporary", Me.chkTemp.Checked)
            SaveSetting("Verifier", "Configuration", "NotSure", Me.chkNotSure.Checked)
            SaveSetting("Verifier", "Configuration", "Invalid", Me.chkInvalid.Checked)

            SaveSetting("SalesDialer", "Configuration", "ComboDelim", cmbDelim.Text)
            SaveSetting("SalesDialer", "Configuration", "FormatTXT", Me.radioText.Checked)
            SaveSetting("SalesDialer", "Configuration", "FormatExcel", Me.radioExcel.Checked)
            SaveSetting("SalesDialer", "Configuration", "FormatCSV", Me.radioCSV.Checked)
        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' These are the same five checkbox values, written a second time under the SalesDialer
    ''' section, followed by each status list item's checked state keyed by its Id.
    ''' </summary>
    Sub SaveStatusConfig()
        SaveSetting("SalesDialer", "Configuration", "Valid", Me.chkValid.Checked)
        SaveSetting("SalesDialer", "Configuration", "Unknown", Me.chkUnknown.Checked)
        SaveSetting("SalesDialer", "Configuration", "Temporary", Me.chkTemp.Checked)
        SaveSetting("SalesDialer", "Configuration", "NotSure", Me.chkNotSure.Checked)
        SaveSetting("SalesDialer", "Configuration", "Invalid", Me.chkInvalid.Checked)
        ' Keys are each item's Id, read back by LoadEmailStatuses the next time the form is shown.
        For Each item As RadListDataItem In listChecked.Items
            SaveSetting("SalesDialer", "Configuration", item.Value.ToString, item.Checked)
        Next
    End Sub


    ''' <summary>
    ''' SaveStatusConfig has no handler of its own, so its exceptions land in this Catch.
    ''' DialogResult is set only when both saves finish; otherwise the error is logged and the
    ''' dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            'save common column config
            '===========================
            SaveCommonSettings()

            'save status config
            '===========================
            SaveStatusConfig()

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving anything, so the stored settings keep their previous values.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            SaveExcep(ex.ToString)
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs)
        Try


        Catch ex As Exception
            SaveExcep(ex.ToString)
        End Try
    End Sub

    Private Sub StatusExportForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            ' Order matters here: the status list is filled first, then the delimiter items, and
            ' the saved settings are applied last so they override the defaults set while filling.
            LoadEmailStatuses()
            LoadDelimValues()
            LoadCommonSettings()

            ' getCount is called twice in this block. Zero leaves the label blank and the title
            ' plain; otherwise commaQuote formats the count, and the title repeats it in
            ' parentheses.
            If getCount() = 0 Then
                Me.lblEmailsCount.Text = ""
                Me.Text = "ZalveNo Verifier - Email Status Configuration"
            Else
                Me.lblEmailsCount.Text = commaQuote(getCount)
                Me.Text = "ZalveNo Verifier - Email Status Configuration - (" & Me.lblEmailsCount.Text & ")"
            End If

        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub

    Private Sub btnColumnCheckAll_Click(sender As Object, e As EventArgs) Handles btnColumnCheckAll.Click
    End Sub

    Private Sub btnColumnUNCheckAll_Click(sender As Object, e As EventArgs) Handles btnColumnUNCheckAll.Click
    End Sub


    ''' <summary>
    ''' Refills the combo with the same four delimiter names as plain strings. The Catch left empty
    ''' means a failure here is neither logged nor rethrown.
    ''' </summary>
    Sub SetComboDelimValues()
        Try
            Me.cmbDelim.Items.Clear()
            Me.cmbDelim.Items.Add("Semi-Colon")
            Me.cmbDelim.Items.Add("Comma")
            Me.cmbDelim.Items.Add("Tab")
            Me.cmbDelim.Items.Add("Character")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Try
            ' Opens this dialog's topic inside the compiled help file.
            OpenHelpHLP("Verifier.chm", "html/1631f6cc-e1d3-4926-af34-fe04c02a61cf.htm")
        Catch ex As Exception
            SaveExcep(ex.Message)
        End Try
    End Sub
End Class
