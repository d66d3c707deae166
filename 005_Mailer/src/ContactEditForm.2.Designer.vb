Imports Telerik.WinControls.UI

Partial Class ContactEditForm
    Inherits Telerik.WinControls.UI.RadForm


    'Required by the Windows Form Designer

    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
End Class
