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

End Class
