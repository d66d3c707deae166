Imports common
Imports Telerik.WinControls.UI

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLogRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStart2 As Telerik.WinControls.UI.CommandBarDropDownButton
    Friend WithEvents menuStart_FastMode As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuStart_withDirectConnection As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuStart_withScripts As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem11 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents menuSelectAll As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuInvert As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuCopy As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuPaste As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem9 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents menuStatusALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_NotCheckedALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_ValidALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_InvalidALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_UnknownALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_TemporaryALL As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_Start_FastMode As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_Start_DirectConnection As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_Start_WithScripts As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents menuLanguage As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_SelectAll As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_Invert As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem12 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents m_context_Copy As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_Paste As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem10 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents m_context_not_checked As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_valid As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_invalid As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_unknown As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_temporary As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem8 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents m_context_rem As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_RemoveWithStatutes As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_RemoveWithDomain As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_RemoveWithAlias As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents m_context_removeselected As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents pStatus As Telerik.WinControls.UI.RadStatusStrip
    Friend WithEvents lblStatus As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents lblFreeStatus As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents btnPort25 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents tmrUpdateStatus As System.Windows.Forms.Timer
    Friend WithEvents tmrLongRefresh As System.Windows.Forms.Timer
    Friend WithEvents MainMenu As Telerik.WinControls.UI.RadMenu
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        If ValidatorData Is Nothing Then ValidatorData = New ValidatorDataClass()
        If VerifierThreads Is Nothing Then VerifierThreads = New List(Of VerifierThreadsClass)()

        LW1.ContextMenuStrip = menuLW1

        ' The status filter lists the statuses in VerifierEnum's order, after "all".
        cmbFilterStatus.Items.Clear()
        cmbFilterStatus.Items.Add(common.Translations.GetText("All"))
        cmbFilterStatus.Items.Add(common.Translations.GetText("NotVerified2"))
        cmbFilterStatus.Items.Add(common.Translations.GetText("Valid2"))
        cmbFilterStatus.Items.Add(common.Translations.GetText("Invalid2"))
        cmbFilterStatus.Items.Add(common.Translations.GetText("Temporary2"))
        cmbFilterStatus.Items.Add(common.Translations.GetText("Indefinite2"))
        cmbFilterStatus.SelectedIndex = 0

        LoadLanguagesMenu()

        RefreshVerifierData()
        RefreshVerifierDataStats()

        tmrUpdateTextFilter.Start()

    End Sub

    Private Sub menuQuit_Click(sender As Object, e As EventArgs) Handles menuQuit.Click
        Me.Close()
    End Sub


    ' FILTER ...
    ''' <summary>
    ''' The status index and the text of the filter now shown, so that the timer filters again only
    ''' when one of them changes.
    ''' </summary>
    Private FilterShown As String = "0|"

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click, menuFind.Click
        TabsStats.SelectedPage = TabFilter
        txtFilterText.Focus()
    End Sub

    ''' <summary>
    ''' While a filter is set, ValidatorData_Previous holds the items of ValidatorData that pass it
    ''' (the same objects), and RefreshVerifierData shows them.
    ''' </summary>
    Private Sub tmrUpdateTextFilter_Tick(sender As Object, e As EventArgs) Handles tmrUpdateTextFilter.Tick

        If ValidatorData Is Nothing Then Exit Sub

        Dim FilterStatus As Integer = cmbFilterStatus.SelectedIndex
        Dim FilterText As String = txtFilterText.Text

        If FilterStatus & "|" & FilterText = FilterShown Then Exit Sub
        FilterShown = FilterStatus & "|" & FilterText

        If FilterStatus <= 0 AndAlso FilterText = "" Then
            ValidatorData_Previous = Nothing
        Else
            ValidatorData_Previous = New ValidatorDataClass()
            ValidatorData_Previous.Items = ValidatorData.Items.Where(Function(m) (FilterStatus <= 0 OrElse Val(m.Status) = FilterStatus - 1) AndAlso
                                                                         (FilterText = "" OrElse m.Email.IndexOf(FilterText, StringComparison.OrdinalIgnoreCase) >= 0)).ToList()
        End If

        RefreshVerifierData()

    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        ResetFilter()
    End Sub

    ''' <summary>
    ''' Clears the filter's fields and shows the whole list again.
    ''' </summary>
    Private Sub ResetFilter()

        cmbFilterStatus.SelectedIndex = 0
        txtFilterText.Text = ""
        FilterShown = "0|"

        If ValidatorData_Previous IsNot Nothing Then
            ValidatorData_Previous = Nothing
            RefreshVerifierData()
        End If

    End Sub

    ' IMPORT ...
    ''' <summary>
    ''' The delimiter of the CSV file being imported, as FrmOpenFile gave it.
    ''' </summary>
    Private ImportDelim As String = ";"

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, menuImport.Click

        Using f As New FrmOpenFile

            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

            Dim FileName As String = f.txtFile.Text
            Dim ClearData As Boolean = f.chkClear.Checked
            Dim skipDuplicities As Boolean = f.chkUnique.Checked

            Dim ImportSub As Threading.ParameterizedThreadStart
            Dim Args As Object()

            If f.radioCSV.Checked OrElse f.radioExcel.Checked Then

                ' The first row names the columns; the user picks the one with the addresses.
                Dim Fields As New List(Of String)
                Try
                    If f.radioCSV.Checked Then
                        Select Case f.cmbDelim.SelectedIndex
                            Case 0 : ImportDelim = vbTab
                            Case 1 : ImportDelim = ","
                            Case Else : ImportDelim = ";"
                        End Select
                        Using parser As New FileIO.TextFieldParser(FileName)
                            GetCSVFields(parser, ImportDelim, Fields, Log)
                        End Using
                    Else
                        Using Wb As New ClosedXML.Excel.XLWorkbook(FileName)
                            Dim FirstRow = Wb.Worksheet(1).FirstRowUsed()
                            If FirstRow IsNot Nothing Then
                                For Each c In FirstRow.Cells(1, FirstRow.LastCellUsed().Address.ColumnNumber)
                                    Fields.Add(c.GetString())
                                Next
                            End If
                        End Using
                    End If
                Catch ex As Exception
                    Log.Write(ex)
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try

                Using c As New FrmCSVChooseColumn
                    c.cmbChooseColumn.Items.Clear()
                    For Each Field In Fields
                        c.cmbChooseColumn.Items.Add(Field)
                    Next
                    If Fields.Count > 0 Then c.cmbChooseColumn.SelectedIndex = 0
                    If c.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    Args = New Object() {FileName, c.cmbChooseColumn.SelectedItem.Text, c.cmbChooseColumn.SelectedIndex, ClearData, True}
                End Using

                If f.radioCSV.Checked Then
                    ImportSub = AddressOf StartImportCSV
                Else
                    ImportSub = AddressOf StartImportExcel
                End If

            ElseIf f.radioTXT.Checked Then
                ImportSub = AddressOf StartImportTXT
                Args = New Object() {FileName, ClearData, skipDuplicities}
            Else
                ImportSub = AddressOf StartImportZalveNoProject
                Args = New Object() {FileName, ClearData, skipDuplicities}
            End If

            frmWaitInstance = New FrmProcessing
            frmWaitInstance.Show()

            Dim t As New Threading.Thread(ImportSub)
            t.IsBackground = True
            t.Start(Args)

        End Using

    End Sub

    ''' <summary>
    ''' Reads the CSV rows after the header and adds the value of the chosen column of each, found by
    ''' its name in the header, else by its index. Rows that have no such column are skipped.
    ''' </summary>
    Private Sub GetCSVData(ByVal reader As FileIO.TextFieldParser, ByVal ColumnName As String, ByVal ColumnIndex As Integer, ByVal ClearData As Boolean, ByVal SkipFirstRow As Boolean, ByVal total As Integer)

        If ClearData Then ClearVerifierData()

        reader.HasFieldsEnclosedInQuotes = True
        reader.SetDelimiters(ImportDelim)

        Dim LineNum As Integer = 0
        Do While Not reader.EndOfData

            Dim fields As String() = reader.ReadFields()
            LineNum += 1

            If LineNum = 1 AndAlso SkipFirstRow Then
                If fields IsNot Nothing AndAlso Array.IndexOf(fields, ColumnName) >= 0 Then ColumnIndex = Array.IndexOf(fields, ColumnName)
                Continue Do
            End If

            If fields IsNot Nothing AndAlso ColumnIndex < fields.Length AndAlso Trim(fields(ColumnIndex)) <> "" Then
                AddImportedEmail(Trim(fields(ColumnIndex)))
            End If

            If LineNum Mod 1000 = 0 AndAlso total > 0 Then
                Dim PerComplete As Integer = CInt(LineNum * 100 / total)
                BeginInvoke(Sub() frmWaitInstance.DebugData(PerComplete))
            End If

        Loop

    End Sub

    ''' <summary>
    ''' The Excel path of the import: the chosen column (by its index) of the first worksheet.
    ''' obj holds the file name, the column's name and index, the clear flag and the
    ''' skip-first-row flag.
    ''' </summary>
    Private Sub StartImportExcel(obj As Object)

        Dim FileName As String = obj(0)
        Dim ColumnIndex As Integer = CInt(Val(obj(2)))
        Dim ClearData As Boolean = obj(3)
        Dim SkipFirstRow As Boolean = obj(4)

        Try

            If ClearData Then ClearVerifierData()

            Using Wb As New ClosedXML.Excel.XLWorkbook(FileName)
                Dim Rows = Wb.Worksheet(1).RowsUsed().ToList()
                For r = If(SkipFirstRow, 1, 0) To Rows.Count - 1
                    Dim sEmail As String = Trim(Rows(r).Cell(ColumnIndex + 1).GetString())
                    If sEmail <> "" Then AddImportedEmail(sEmail)
                Next
            End Using

        Catch ex As Exception
            Log.Write(ex)
        End Try

        BeginInvoke(
            Sub()

                RefreshVerifierData()

                frmWaitInstance.Close()
                frmWaitInstance.Dispose()

                RefreshVerifierDataStats()

            End Sub)

    End Sub

    Private Sub AddImportedEmail(ByVal sEmail As String)

        Dim itm = New ValidatorDataClass.ValidatorDataClassItem()

        itm.ID = GetGUID()
        itm.Email = sEmail
        itm.Status = VerifierEnum.NotChecked
        itm.Log = ""
        ValidatorData.Items.Add(itm)

    End Sub

    ' PASTE, COPY, SELECT ...
    Private Sub menuPaste_Click(sender As Object, e As EventArgs) Handles menuPaste.Click, m_context_Paste.Click

        Using f As New frmPaste

            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

            Dim Emails = New List(Of String)()
            GetEmailsFromPlainText(Emails, f.txt1.Text, StopButtonPressed)

            If Emails.Count = 0 Then Exit Sub

            ResetFilter()
            For Each Email In Emails
                AddImportedEmail(Email)
            Next

            RefreshVerifierData()
            RefreshVerifierDataStats()

        End Using

    End Sub

    Private Sub menuCopy_Click(sender As Object, e As EventArgs) Handles menuCopy.Click, m_context_Copy.Click

        Dim sb As New Text.StringBuilder()
        For Each row As GridViewRowInfo In LW1.SelectedRows
            sb.AppendLine(CType(row.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Email)
        Next

        If sb.Length > 0 Then Clipboard.SetText(sb.ToString())

    End Sub

    Private Sub menuSelectAll_Click(sender As Object, e As EventArgs) Handles menuSelectAll.Click, m_context_SelectAll.Click
        LW1.SelectAll()
    End Sub

    Private Sub menuInvert_Click(sender As Object, e As EventArgs) Handles menuInvert.Click, m_context_Invert.Click
        For Each row As GridViewRowInfo In LW1.Rows
            row.IsSelected = Not row.IsSelected
        Next
    End Sub

    ' STATUS TO ALL ...
    Private Sub m_NotCheckedALL_Click(sender As Object, e As EventArgs) Handles m_NotCheckedALL.Click
        SetStatus(VerifierEnum.NotChecked, True)
    End Sub

    Private Sub m_ValidALL_Click(sender As Object, e As EventArgs) Handles m_ValidALL.Click
        SetStatus(VerifierEnum.Valid, True)
    End Sub

    Private Sub m_InvalidALL_Click(sender As Object, e As EventArgs) Handles m_InvalidALL.Click
        SetStatus(VerifierEnum.Invalid, True)
    End Sub

    Private Sub m_UnknownALL_Click(sender As Object, e As EventArgs) Handles m_UnknownALL.Click
        SetStatus(VerifierEnum.NotSure, True)
    End Sub

    Private Sub m_TemporaryALL_Click(sender As Object, e As EventArgs) Handles m_TemporaryALL.Click
        SetStatus(VerifierEnum.Temp, True)
    End Sub

    ' HELP, ABOUT, LANGUAGE ...
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click, menuGetHelp.Click
        GoManual(ManualPageEnum.email_verifier)
    End Sub

    Private Sub mAbout_Click(sender As Object, e As EventArgs) Handles mAbout.Click
        Using f As New SecondaryForm
            f.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' One item for each language of the translation table; choosing one loads it and keeps the
    ''' choice for the next start.
    ''' </summary>
    Private Sub LoadLanguagesMenu()
        menuLanguage.Items.Clear()
        For Each lang In GetLanguages(Log)
            Dim item As New RadMenuItem(lang.Name)
            item.Image = lang.Icon
            item.Tag = lang.Idx
            AddHandler item.Click, Sub()
                                       SaveTransSettings(item.Tag)
                                       LoadLanguage(item.Tag)
                                   End Sub
            menuLanguage.Items.Add(item)
        Next
    End Sub

End Class
