<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NameInputForm
    Inherits Telerik.WinControls.UI.RadForm

    'Utilisée par le Concepteur Windows Form. Ne peut pas être modifiée à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
End Class
