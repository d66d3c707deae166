Partial Public Class ProxyCredentialsForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Dim at class level declares a private field, Nothing until assigned.
    ''' </summary>
    Dim Proxy As Verifier.SettingsClass.ProxyClass

    ''' <summary>
    ''' One proxy: the dialog shows Proxy and writes the fields back into it on OK.
    ''' </summary>
    Public Sub New(ByVal Proxy As Verifier.SettingsClass.ProxyClass)
        ' Kept so that btnOK_Click can write the edited values into this same field.
        Me.Proxy = Proxy
        InitializeComponent()
        ' Items are added in the order of the enum names, and both the constructor and btnOK_Click
        ' use an item's index as the Type value.
        For Each T In [Enum].GetNames(GetType(Verifier.SettingsClass.ProxyType))
            cmbProxyType.Items.Add(T)
        Next
        cmbProxyType.SelectedIndex = Proxy.Type
        txtAddress.Text = Proxy.Address
        txtPort.Text = Proxy.Port
        txtLogin.Text = Proxy.Login
        txtPassword.Text = Proxy.Password
    End Sub

    Private Sub InitializeComponent()
        TableLayoutPanel2 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        TableLayoutPanel1 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 5, .AutoSize = True}
        TableLayoutPanel5 = New TableLayoutPanel With {.Dock = DockStyle.Right, .ColumnCount = 2, .RowCount = 1, .AutoSize = True}
        RadLabel1 = New Telerik.WinControls.UI.RadLabel With {.Text = "Type:"}
        RadLabel2 = New Telerik.WinControls.UI.RadLabel With {.Text = "Address:"}
        RadLabel3 = New Telerik.WinControls.UI.RadLabel With {.Text = "Port:"}
        RadLabel4 = New Telerik.WinControls.UI.RadLabel With {.Text = "Login:"}
        RadLabel5 = New Telerik.WinControls.UI.RadLabel With {.Text = "Password:"}
        cmbProxyType = New Telerik.WinControls.UI.RadDropDownList With {.Dock = DockStyle.Fill, .DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList}
        txtAddress = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        txtPort = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        txtLogin = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        txtPassword = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill, .UseSystemPasswordChar = True}
        btnOK = New Telerik.WinControls.UI.RadButton With {.Text = "OK", .DialogResult = DialogResult.OK}
        btnCancel = New Telerik.WinControls.UI.RadButton With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Dim Labels As Control() = {RadLabel1, RadLabel2, RadLabel3, RadLabel4, RadLabel5}
        Dim Fields As Control() = {cmbProxyType, txtAddress, txtPort, txtLogin, txtPassword}
        For Row = 0 To 4
            TableLayoutPanel1.Controls.Add(Labels(Row), 0, Row)
            TableLayoutPanel1.Controls.Add(Fields(Row), 1, Row)
        Next
        TableLayoutPanel5.Controls.Add(btnOK, 0, 0)
        TableLayoutPanel5.Controls.Add(btnCancel, 1, 0)
        TableLayoutPanel2.Controls.Add(TableLayoutPanel1, 0, 0)
        TableLayoutPanel2.Controls.Add(TableLayoutPanel5, 0, 1)
        Controls.Add(TableLayoutPanel2)
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(360, 200)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Proxy"
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' SelectedIndex is -1 when nothing is selected; Math.Max turns that into 0, the first
        ' type.
        Proxy.Type = Math.Max(0, cmbProxyType.SelectedIndex)
        ' Address and port are trimmed, but login and password are kept exactly as typed.
        Proxy.Address = txtAddress.Text.Trim()
        Proxy.Port = txtPort.Text.Trim()
        Proxy.Login = txtLogin.Text
        Proxy.Password = txtPassword.Text
    End Sub
End Class
