' Lets the user choose which contact columns to export, their order, the delimiter and a
' subscription or activity filter, then writes the contacts to a text file. On load the available
' fields are read from the main window's contact grid into SrcFields. The add and remove buttons
' move ExportFieldsClass entries between SrcFields and DestFields and rebind both grids. OK only
' checks the inputs and closes the dialog. SaveFile is a separate Friend call that reads the
' form's current choices, so it needs the form's controls to still hold them.
Imports Telerik.WinControls.UI
Imports common
Public Class FrmExport

    Private SrcFields As New List(Of ExportFieldsClass)
    ''' <summary>
    ''' Fields appear in the exported file in the order they were appended here, and SrcFields holds
    ''' the fields not yet picked.
    ''' </summary>
    Public DestFields As New List(Of ExportFieldsClass)

#Region "Form behavior"

    Private Sub FrmExport_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    'Show the form
    Private Sub FrmExport_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Enlarges the designed size by the display scaling factor so the layout fits high-DPI
        ' screens.
        Me.Width *= GetScalingFactor(Me)
        Me.Height *= GetScalingFactor(Me)

        'Translate to user language
        Me.Text = Translations.GetText("Export", -1)
        Me.RadLabel1.Text = Translations.GetText("ExportContacts", -1)
        Me.RadLabel2.Text = Translations.GetText("Delim", -1)
        Me.chkSaveFieldsNames.Text = Translations.GetText("ExportFieldNames", -1)
        Me.btnCancel.Text = Translations.GetText("Cancel", -1)
        Me.chkQuoteEmail.Text = Translations.GetText("BracketEmails", -1)
        Me.RadLabel3.Text = Translations.GetText("File", -1) & ":"
        Me.btnBrowse.Text = Translations.GetText("Browse", -1)

        'Fill the combobox
        cmbExportType.Items.Clear()
        cmbExportType.Items.Add(Translations.GetText("All", -1))
        cmbExportType.Items.Add(Translations.GetText("Subscribed", -1))
        cmbExportType.Items.Add(Translations.GetText("Unsubscribed", -1))
        cmbExportType.Items.Add(Translations.GetText("Active", -1))
        cmbExportType.Items.Add(Translations.GetText("Inactive", -1))
        ' The item positions matter: SaveFile's Select Case reads indexes 1 to 4 as subscribed,
        ' unsubscribed, active and inactive, while 0 keeps every contact.
        cmbExportType.SelectedIndex = 0

        'Fill the combobox
        cmbTab.Items.Clear()
        cmbTab.Items.Add(Translations.GetText("Tab", -1))
        cmbTab.Items.Add(Translations.GetText("Comma", -1))
        cmbTab.Items.Add(Translations.GetText("Semicolon", -1))
        ' Index 0, 1 or 2 selects tab, comma or semicolon through the array in SaveFile, and
        ' semicolon is the default.
        cmbTab.SelectedIndex = 2

        'Default save fields names
        chkSaveFieldsNames.Checked = True

        PrepareSrcFields()
        PrepareDestFields()

        'Create list of available fields
        Dim O As Integer = 0
        ' OrderIndex counts only columns with a non-blank name. For columns named "", "Email" and
        ' "Name", Email gets 0 and Name gets 1, and this index restores the display order when
        ' fields move back.
        For Each c As GridViewDataColumn In frmMainInstance.LWList.Columns
            If Trim(c.Name) <> "" Then
                SrcFields.Add(New ExportFieldsClass With {.Name = c.Name, .Value = c.FieldName, .OrderIndex = O})
                O += 1
            End If
        Next

        ' The first binding uses the lists themselves, while later refreshes bind sorted copies.
        LWSrcFields.DataSource = SrcFields
        LWDestFields.DataSource = DestFields
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes the modal form, so each early Return keeps the dialog open
        ' until a field and a file are chosen.
        If DestFields.Count = 0 Then
            MsgBox(Translations.GetText("ChooseFieldsForExport", -1), vbExclamation)
            Return
        ElseIf txtFile.Text = "" Then
            MsgBox(Translations.GetText("ChooseFile", -1), vbExclamation)
            Return
        Else
            Me.DialogResult = DialogResult.OK
        End If
        Return
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Writes the contacts that the chosen filter keeps, one line each with the chosen fields in
    ''' the order they were picked; a field holding the delimiter or a quote is put in quotes.
    ''' </summary>
    Friend Sub SaveFile(Items As List(Of EmailListClass.EmailListItem))
        Dim Delim As String = {vbTab, ",", ";"}(cmbTab.SelectedIndex)
        ' With ";" as the delimiter, a;b becomes "a;b" and say "hi" becomes "say ""hi""". A value
        ' without the delimiter or a quote is written unchanged.
        Dim Field = Function(s As String) If(s.Contains(Delim) OrElse s.Contains(""""), """" & s.Replace("""", """""") & """", s)
        Dim Lines As New List(Of String)
        If chkSaveFieldsNames.Checked Then Lines.Add(String.Join(Delim, DestFields.Select(Function(f) Field(f.Name))))

        For Each itm In Items
            Select Case cmbExportType.SelectedIndex
                ' Continue For skips contacts that fail the chosen filter, so only kept contacts
                ' produce lines after the optional header.
                Case 1 : If Not itm.IsSubscribed Then Continue For
                Case 2 : If itm.IsSubscribed Then Continue For
                Case 3 : If Not itm.IsActive Then Continue For
                Case 4 : If itm.IsActive Then Continue For
            End Select
            Lines.Add(String.Join(Delim, DestFields.Select(Function(f)
                                                               ' The field's Value, which is the grid column's
                                                               ' FieldName, names the property to read from the
                                                               ' item. Prefixing "" turns Nothing into an empty
                                                               ' string.
                                                               Dim v As String = "" & CallByName(itm, f.Value, CallType.Get)
                                                               If f.Value = "Email" AndAlso chkQuoteEmail.Checked Then v = "<" & v & ">"
                                                               Return Field(v)
                                                           End Function)))
        Next

        ' A write failure is logged and shown to the user but not rethrown, so the caller is not
        ' told whether the file was written.
        Try
            IO.File.WriteAllLines(txtFile.Text, Lines)
        Catch ex As Exception
            Log.Write(ex)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Using dialog As New SaveFileDialog()
            dialog.Filter = "CSV files (*.csv)|*.csv|TXT files (*.txt)|*.txt|All files (*.*)|*.*"
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim FilePath As String = dialog.FileName
                ' FilterIndex is 1-based. Picking the CSV filter and typing contacts gives
                ' contacts.csv, while the all-files filter keeps the name exactly as typed.
                Select Case dialog.FilterIndex
                    Case 1
                        If Not FilePath.ToLower.EndsWith(".csv") Then
                            FilePath += ".csv"
                        End If
                    Case 2
                        If Not FilePath.ToLower.EndsWith(".txt") Then
                            FilePath += ".txt"
                        End If
                End Select
                txtFile.Text = FilePath
            End If
        End Using
    End Sub
#End Region

#Region "Fields choose/order"

    'Prepare table for configuration of fields
    Private Sub PrepareSrcFields()
        GridViewPrepare(LWSrcFields, True)

        LWSrcFields.ShowColumnHeaders = False

        'Columns
        Try
            Dim c As New GridViewTextBoxColumn(Translations.GetText("FieldName", -1), "Name")
            LWSrcFields.Columns.Add(c)
        Catch ex As Exception
        End Try
    End Sub

    'Prepare table for configuration of fields (chosen fields)
    Private Sub PrepareDestFields()
        GridViewPrepare(LWDestFields, True)

        LWDestFields.ShowColumnHeaders = False

        'Columns
        Try
            Dim c As New GridViewTextBoxColumn(Translations.GetText("FieldName", -1), "Name")
            LWDestFields.Columns.Add(c)
        Catch ex As Exception
        End Try
    End Sub

    'Add all fields
    Private Sub btnAddAll_Click(sender As Object, e As EventArgs) Handles btnAddAll.Click
        For Each SourceItem In SrcFields
            DestFields.Add(SourceItem)
        Next
        ' Moves every field in SrcFields' current list order, which becomes their export order.
        SrcFields.Clear()
        RefreshFields()
    End Sub

    'Remove all elements
    Private Sub btnRemoveAll_Click(sender As Object, e As EventArgs) Handles btnRemoveAll.Click
        For Each SourceItem In DestFields
            SrcFields.Add(SourceItem)
        Next
        DestFields.Clear()
        RefreshFields()
    End Sub

    'Refresh lists
    Private Sub RefreshFields()
        'Source list
        LWSrcFields.DataSource = Nothing
        ' The grids are bound to sorted copies, so they show OrderIndex order while DestFields
        ' keeps the pick order that SaveFile writes.
        LWSrcFields.DataSource = SrcFields.OrderBy(Function(m) (m.OrderIndex)).ToList

        'Destination list
        LWDestFields.DataSource = Nothing
        LWDestFields.DataSource = DestFields.OrderBy(Function(m) (m.OrderIndex)).ToList
    End Sub

    'Add element
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' Only the first selected row is moved.
        If LWSrcFields.SelectedRows.Count = 0 Then Return

        Dim TMPField As ExportFieldsClass = TryCast(LWSrcFields.SelectedRows(0).DataBoundItem, ExportFieldsClass)
        If TMPField Is Nothing Then Return

        DestFields.Add(TMPField)
        SrcFields.Remove(TMPField)

        RefreshFields()
    End Sub

    'Remove element
    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click

        If LWDestFields.SelectedRows.Count = 0 Then Return

        Dim TMPField As ExportFieldsClass = TryCast(LWDestFields.SelectedRows(0).DataBoundItem, ExportFieldsClass)
        If TMPField Is Nothing Then Return

        ' The field is appended at the end of SrcFields, and the rebind sorts it back into its
        ' original column position for display.
        SrcFields.Add(TMPField)
        DestFields.Remove(TMPField)

        RefreshFields()
    End Sub
#End Region

End Class
