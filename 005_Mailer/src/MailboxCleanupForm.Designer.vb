<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailboxCleanupForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPOP3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkSSL As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTLS As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtLogin As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents radioRemoveAllBounces As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioRemoveNewBounces As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioDontRemove As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents radioAllEmailLists As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioCurrentMailList As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents radioRemove As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioDeactivate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioUnsubscribe As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnClearLocalCache As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel5 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLog As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbProfiles As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnNewProfile As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveProfile As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRename As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTestConnection As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel14 As Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCurrentMailList As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnStop As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemove As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbFolder As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents ListChecked1 As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents chkUnreadOnly As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkOKforAuto As Telerik.WinControls.UI.RadCheckBox
End Class
