<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents dtDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtTime As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMessage As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRecipients As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblProfile As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents radioEveryXDays As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXDays As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents dtTime4 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDayOfMonth As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents radioEveryMonth As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents radioEveryXHours As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXHours As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents dtTime3 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents radioEveryWeek As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents cmbDayOfWeek As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents radioEveryXMinutes As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXMinutes As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents dtTime2 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents radioEveryDay As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents radioOnceOnly As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtReports As Telerik.WinControls.UI.RadTextBox
End Class
