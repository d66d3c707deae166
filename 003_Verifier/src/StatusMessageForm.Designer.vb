<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusMessageForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblStatus As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblText As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelp As LinkLabel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
End Class
