' Designer-side part of an import form built on a Telerik form: it declares the layout,
' file-selection and checkbox controls, holds import state fields, and releases its component
' container on disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmImport
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtLEP_LVP_File As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse_LEP_LVP_File As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkSubscribeRenew_LEP_LVP_File As Telerik.WinControls.UI.RadCheckBox

    Private ImportStep As ImportStepEnum
    ''' <summary>
    ''' Shares ImportStepEnum with ImportStep, so the mode takes its values from the same step
    ''' enumeration.
    ''' </summary>
    Private ImportMode As ImportStepEnum
    Private LEPLVPFields As List(Of String)

End Class
