<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OptionsForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbList As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents chkMustBeFromSameDomain As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton

End Class
