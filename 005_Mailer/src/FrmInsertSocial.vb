''' <summary>
''' A dialog for inserting a social network link: on load it scales its size, sets translated
''' captions, and fills a network list with icons and a list of icon sizes. The OK button closes it
''' only when a URL has been typed.
''' </summary>
Public Class FrmInsertSocial

    Private Sub FrmInsertSocial_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' Width and height are both multiplied by the same factor, so a 400x300 form at 1.5
            ' becomes 600x450. Any error is swallowed and the designer size stays.
            MyBase.Size = New Size(CInt(MyBase.Size.Width * GetScalingFactor(Me)), CInt(MyBase.Size.Height * GetScalingFactor(Me)))

        Catch ex As Exception

        End Try

        Me.Text = common.Translations.GetText("InsertLink", -1)
        RadLabel1.Text = common.Translations.GetText("SocialNetwork", -1)
        RadLabel2.Text = common.Translations.GetText("IconSize", -1)
        btnCancel.Text = common.Translations.GetText("Cancel", -1)

        cmbSocial.Items.Clear()

        ' The order items are added sets their indexes, so index 0 below selects Vkontakte.
        Dim iVk As New Telerik.WinControls.UI.RadListDataItem
        iVk.Text = "Vkontakte"
        ' LoadIcon throws if the icon file is missing, which stops the rest of Load.
        iVk.Image = LoadIcon(Application.StartupPath & "\Social\Vk16x16.png")
        cmbSocial.Items.Add(iVk)

        Dim iTelegram As New Telerik.WinControls.UI.RadListDataItem
        iTelegram.Text = "Telegram"
        iTelegram.Image = LoadIcon(Application.StartupPath & "\Social\Telegram16x16.png")
        cmbSocial.Items.Add(iTelegram)

        Dim iInstagram As New Telerik.WinControls.UI.RadListDataItem
        iInstagram.Text = "Instagram"
        iInstagram.Image = LoadIcon(Application.StartupPath & "\Social\Instagram16x16.png")
        cmbSocial.Items.Add(iInstagram)

        Dim iTwitter As New Telerik.WinControls.UI.RadListDataItem
        iTwitter.Text = "Twitter"
        iTwitter.Image = LoadIcon(Application.StartupPath & "\Social\Twitter16x16.png")
        cmbSocial.Items.Add(iTwitter)

        Dim iFacebook As New Telerik.WinControls.UI.RadListDataItem
        iFacebook.Text = "Facebook"
        iFacebook.Image = LoadIcon(Application.StartupPath & "\Social\Facebook16x16.png")
        cmbSocial.Items.Add(iFacebook)

        cmbSocial.SelectedIndex = 0


        cmbSize.Items.Clear()
        cmbSize.Items.Add("16x16")
        cmbSize.Items.Add("24x24")
        cmbSize.Items.Add("32x32")
        cmbSize.Items.Add("48x48")

        ' Index 1 makes "24x24" the default size.
        cmbSize.SelectedIndex = 1
    End Sub

    ''' <summary>The icon read through the file system (Mono's Image.FromFile hands the program's backslash path on unmapped).</summary>
    Private Shared Function LoadIcon(FileName As String) As Image
        ' The whole file is read into memory first, so the file itself is not kept open. The
        ' MemoryStream is left undisposed because the image may still need it.
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(FileName)))
    End Function

    Private Sub FrmInsertSocial_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
        ' The theme is applied on Initialized, which comes before Load.
        ApplyTheme(Me)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' An empty URL leaves DialogResult unset, so the dialog stays open. Any other text closes
        ' it with OK.
        If txtURL.Text <> "" Then
            DialogResult = DialogResult.OK
        End If

    End Sub
End Class
