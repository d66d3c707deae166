<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SearchSettingsForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtKeywords As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtLocations As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents radioFastMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioMaxMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioGmapsOnly As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents chkSaveCompanyProfile As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel

End Class
