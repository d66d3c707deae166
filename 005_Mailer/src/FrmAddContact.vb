''' <summary>
''' Dialog that collects either one contact's details or a batch of email addresses, chosen by tab.
''' On load it enlarges itself by the scaling factor, fills every caption from the translation
''' table, and opens on the single-contact tab. OK and Cancel only set DialogResult; this code never
''' reads the entered fields.
''' </summary>
Public Class FrmAddContact

    Private Sub FrmAddContact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both dimensions use the same factor, so the proportions are kept; for example, a factor
        ' of 1.5 turns a 400-pixel width into 600.
        Me.Width = Me.Width * GetScalingFactor(Me)
        Me.Height = Me.Height * GetScalingFactor(Me)

        Me.Text = common.Translations.GetText("AddContacts", -1)

        TabSingleContact.Text = common.Translations.GetText("AddSingleContact", -1)
        TabMultiple.Text = common.Translations.GetText("AddMultipleEmails", -1)
        btnCancel.Text = common.Translations.GetText("Cancel", -1)

        ' Field labels get a trailing colon added to the translated text.
        RadLabel5.Text = common.Translations.GetText("Surname", -1) & ":"
        RadLabel3.Text = common.Translations.GetText("FirstName", -1) & ":"
        RadLabel4.Text = common.Translations.GetText("Company", -1) & ":"
        RadLabel7.Text = common.Translations.GetText("Phone", -1) & ":"
        RadLabel8.Text = common.Translations.GetText("Fax", -1) & ":"
        RadLabel6.Text = common.Translations.GetText("Website", -1) & ":"
        RadLabel9.Text = common.Translations.GetText("Address", -1) & ":"
        RadLabel10.Text = common.Translations.GetText("Zip", -1) & ":"
        RadLabel11.Text = common.Translations.GetText("City", -1) & ":"
        RadLabel12.Text = common.Translations.GetText("State", -1) & ":"
        RadLabel13.Text = common.Translations.GetText("Country", -1) & ":"
        RadLabel14.Text = common.Translations.GetText("Job", -1) & ":"
        RadLabel15.Text = common.Translations.GetText("Description", -1) & ":"
        RadLabel16.Text = common.Translations.GetText("Age", -1) & ":"
        RadLabel18.Text = common.Translations.GetText("Field1", -1) & ":"
        RadLabel19.Text = common.Translations.GetText("Field2", -1) & ":"
        RadLabel17.Text = common.Translations.GetText("Field3", -1) & ":"
        RadLabel20.Text = common.Translations.GetText("Field4", -1) & ":"
		RadLabel21.Text = common.Translations.GetText("Field5", -1) & ":"

		' The tip text is used as it is, without a colon.
		RadLabel1.Text = common.Translations.GetText("AddContactsTip", -1)

        ' The form opens on the single-contact tab each time it loads, whichever tab was last
        ' shown.
        TabsContact.SelectedPage = TabSingleContact
    End Sub

	Private Sub FrmAddContact_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
		ApplyTheme(Me)
	End Sub

	Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
		' Only the first page requires an email. On other pages OK is accepted with no check.
		If TabsContact.Pages.IndexOf(TabsContact.SelectedPage) = 0 Then
			' This catches only an empty box, so a box holding just spaces still passes. Exit Sub
			' leaves DialogResult unset, so the dialog stays open.
			If txtEmail.Text = "" Then
				MsgBox(common.Translations.GetText("EmailFieldIsBlank", -1), MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If

		Me.DialogResult = Windows.Forms.DialogResult.OK
	End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
