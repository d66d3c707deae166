Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TextGeneratorForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As RadButton
    Friend WithEvents btnCancel As RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnGenerate As RadButton
    Friend WithEvents txtLinks As RadTextBox
    Friend WithEvents txtPattern As RadTextBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents txtOrder As RadTextBox
    Friend WithEvents txtLength As RadTextBox
    Friend WithEvents txtStep As RadTextBox
    Friend WithEvents txtKolvo As RadTextBox
    Friend WithEvents txtStart As RadTextBox
    Friend WithEvents RadLabel1 As RadLabel
    Friend WithEvents RadLabel2 As RadLabel
    Friend WithEvents RadLabel3 As RadLabel
    Friend WithEvents RadLabel4 As RadLabel
    Friend WithEvents RadLabel5 As RadLabel
    Friend WithEvents RadLabel6 As RadLabel
    Friend WithEvents RadPageView1 As RadPageView
    Friend WithEvents Tab1 As RadPageViewPage
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnGenerateTexts As RadButton
    Friend WithEvents txtKeywords As RadTextBox
    Friend WithEvents txtResults1 As RadTextBox
    Friend WithEvents RadLabel7 As RadLabel
    Friend WithEvents RadLabel8 As RadLabel
    Friend WithEvents txtURL As RadTextBox
    Friend WithEvents Tab2 As RadPageViewPage
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
End Class
