Partial Public Class ProxySettingsForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' The proxies read from the list on OK, all of the chosen type.
    ''' </summary>
    Public ReadOnly Property Proxies As New List(Of Verifier.SettingsClass.ProxyClass)

    Public Sub New()
        InitializeComponent()
        ' The items follow the enum name order, so each parsed proxy's Type is the selected index.
        For Each T In [Enum].GetNames(GetType(Verifier.SettingsClass.ProxyType))
            cmbProxyType.Items.Add(T)
        Next
        ' Index 0 is preselected, so parsed lines get the first type unless the user picks
        ' another.
        cmbProxyType.SelectedIndex = 0
    End Sub

    Private Sub InitializeComponent()
        TableLayoutPanel1 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 3}
        TableLayoutPanel3 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 1, .AutoSize = True}
        TableLayoutPanel2 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        TableLayoutPanel5 = New TableLayoutPanel With {.Dock = DockStyle.Right, .ColumnCount = 2, .RowCount = 1, .AutoSize = True}
        RadLabel1 = New Telerik.WinControls.UI.RadLabel With {.Text = "Type:"}
        RadLabel2 = New Telerik.WinControls.UI.RadLabel With {.Text = "One proxy per line: address:port or address:port:login:password"}
        cmbProxyType = New Telerik.WinControls.UI.RadDropDownList With {.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList}
        txtProxyAdd = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
        btnOK = New Telerik.WinControls.UI.RadButton With {.Text = "OK", .DialogResult = DialogResult.OK}
        btnCancel = New Telerik.WinControls.UI.RadButton With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        TableLayoutPanel3.Controls.Add(RadLabel1, 0, 0)
        TableLayoutPanel3.Controls.Add(cmbProxyType, 1, 0)
        TableLayoutPanel2.Controls.Add(RadLabel2, 0, 0)
        TableLayoutPanel2.Controls.Add(txtProxyAdd, 0, 1)
        TableLayoutPanel2.RowStyles.Add(New RowStyle())
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        TableLayoutPanel5.Controls.Add(btnOK, 0, 0)
        TableLayoutPanel5.Controls.Add(btnCancel, 1, 0)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel3, 0, 0)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 0, 1)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel5, 0, 2)
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        Controls.Add(TableLayoutPanel1)
        CancelButton = btnCancel
        ClientSize = New Size(460, 340)
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Add proxies"
    End Sub

    ''' <summary>
    ''' Clearing first means Proxies holds only the lines in the current text.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Proxies.Clear()
        For Each Line In txtProxyAdd.Lines
            ' "host:8080:user:pw" yields four fields, and "host:8080" yields two; any fields after
            ' the fourth are ignored.
            Dim F() As String = Line.Trim().Split(":"c)
            ' Blank lines, lines without a colon, an empty host, and "host:abc" (Val gives 0) are
            ' skipped; "host:80x" passes, because Val reads 80.
            If F.Length < 2 OrElse F(0) = "" OrElse Val(F(1)) <= 0 Then Continue For
            Proxies.Add(New Verifier.SettingsClass.ProxyClass With {
                .Address = F(0), .Port = F(1),
                .Login = If(F.Length > 2, F(2), ""), .Password = If(F.Length > 3, F(3), ""),
                .Type = Math.Max(0, cmbProxyType.SelectedIndex), .Status = Verifier.SettingsClass.ProxyStatus.Unknown})
        Next
    End Sub
End Class
