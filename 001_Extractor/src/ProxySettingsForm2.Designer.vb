<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProxySettingsForm2
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents cmbProxyType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtProxyAdd As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnLoadClipboard As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLoadFile As Telerik.WinControls.UI.RadButton
End Class
