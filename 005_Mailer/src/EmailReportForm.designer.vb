<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailReportForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents LWEmails As Telerik.WinControls.UI.RadGridView
    Friend WithEvents chkSuccess As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkFailed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnsubscribed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkBounceInfo As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkBounceFailed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkOK2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnCopyEmails As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnSaveReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents txtFilter As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents tmrUpdateTextFilter As Timer
    Friend WithEvents btnResetFilter As Telerik.WinControls.UI.RadButton
End Class
