<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CharacterOptionsForm
    Inherits Telerik.WinControls.UI.RadForm

    'Utilisée par le Concepteur Windows Form. Ne peut pas être modifiée à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ToValue As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents FromValue As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkNumbers As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkBig As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkSmall As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkOthers As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtOthers As Telerik.WinControls.UI.RadTextBox
End Class
