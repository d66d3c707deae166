<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailServerSettingsForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtServer As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkSSL As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTLS As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtLogin As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkOnlyInHeaders As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkOnlyUnread As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbFolder As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnCheckConnection As Telerik.WinControls.UI.RadButton
    Friend WithEvents radioIMAP As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioPOP3 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents btnPort As Telerik.WinControls.UI.RadButton
    Friend WithEvents tmrUpdatePort As Timer
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents btnPopularServers As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents lblInfo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
End Class
