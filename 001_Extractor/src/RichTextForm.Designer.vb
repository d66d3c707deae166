<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RichTextForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Txt1 As RichTextBox
End Class
