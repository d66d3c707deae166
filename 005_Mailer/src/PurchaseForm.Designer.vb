Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As Windows.Forms.PictureBox
    Friend WithEvents RadLabel1 As RadLabel
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPurchase As RadButton
    Friend WithEvents lblAlready As Windows.Forms.LinkLabel
    Friend WithEvents btnHelp As RadButton
End Class
