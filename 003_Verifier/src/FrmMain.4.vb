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

        ValidatorData = New ValidatorDataClass()
        ValidatorData_Previous = Nothing
        VerifierThreads = New List(Of VerifierThreadsClass)()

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

End Class
