Partial Public Class CodeEntryForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' A verification script: its URL and its code (the ID it is called with).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        TableLayoutPanel1 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        TableLayoutPanel2 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 2, .AutoSize = True}
        TableLayoutPanel5 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 1, .AutoSize = True}
        RadLabel1 = New Telerik.WinControls.UI.RadLabel With {.Text = "Script URL:"}
        RadLabel2 = New Telerik.WinControls.UI.RadLabel With {.Text = "Code:"}
        txtURL = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        txtCode = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        btnHelp = New Telerik.WinControls.UI.RadButton With {.Text = "Help"}
        btnOK = New Telerik.WinControls.UI.RadButton With {.Text = "OK", .DialogResult = DialogResult.OK}
        btnCancel = New Telerik.WinControls.UI.RadButton With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        TableLayoutPanel2.Controls.Add(RadLabel1, 0, 0)
        TableLayoutPanel2.Controls.Add(txtURL, 1, 0)
        TableLayoutPanel2.Controls.Add(RadLabel2, 0, 1)
        TableLayoutPanel2.Controls.Add(txtCode, 1, 1)
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        TableLayoutPanel5.Controls.Add(btnHelp, 0, 0)
        TableLayoutPanel5.Controls.Add(btnOK, 1, 0)
        TableLayoutPanel5.Controls.Add(btnCancel, 2, 0)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 0, 0)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel5, 0, 1)
        Controls.Add(TableLayoutPanel1)
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(460, 110)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Script"
    End Sub

    ''' <summary>
    ''' Help doesn't close the dialog, because btnHelp has no DialogResult; only OK and Cancel end
    ''' it.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        common.Module1.GoManual(common.Module1.ManualPageEnum.nastrojka_skriptov)
    End Sub
End Class
