' A dialog for editing a contact's fields: when it loads it fills the window caption, the Cancel
' button and the field labels with text from Translations, and it applies the theme once the form
' is initialized. The OK and Cancel buttons only set DialogResult, so the code that opens the
' dialog decides what happens next.
Imports System.ComponentModel

Imports common

Public Class FrmEditContact

    ''' <summary>
    ''' Each label gets its translated field name with a colon appended, so a key "City" shows as
    ''' its translation followed by ":".
    ''' </summary>
    Private Sub FrmEditRecord_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.Text = Translations.GetText("EditContact", -1)

        btnCancel.Text = Translations.GetText("Cancel", -1)

        RadLabel5.Text = Translations.GetText("Surname", -1) & ":"
        RadLabel3.Text = Translations.GetText("FirstName", -1) & ":"
        RadLabel4.Text = Translations.GetText("Company", -1) & ":"
        RadLabel7.Text = Translations.GetText("Phone", -1) & ":"
        RadLabel8.Text = Translations.GetText("Fax", -1) & ":"
        RadLabel6.Text = Translations.GetText("Website", -1) & ":"
        RadLabel9.Text = Translations.GetText("Address", -1) & ":"
        RadLabel10.Text = Translations.GetText("Zip", -1) & ":"
        RadLabel11.Text = Translations.GetText("City", -1) & ":"
        RadLabel12.Text = Translations.GetText("State", -1) & ":"
        RadLabel13.Text = Translations.GetText("Country", -1) & ":"
        RadLabel14.Text = Translations.GetText("Job", -1) & ":"
        RadLabel15.Text = Translations.GetText("Description", -1) & ":"
        RadLabel16.Text = Translations.GetText("Age", -1) & ":"
        RadLabel18.Text = Translations.GetText("Field1", -1) & ":"
        RadLabel19.Text = Translations.GetText("Field2", -1) & ":"
        RadLabel17.Text = Translations.GetText("Field3", -1) & ":"
        RadLabel20.Text = Translations.GetText("Field4", -1) & ":"
        RadLabel21.Text = Translations.GetText("Field5", -1) & ":"

    End Sub

    Private Sub FrmEditRecord_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized

        ' The whole form is passed to ApplyTheme.
        ApplyTheme(Me)

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' When the form is shown with ShowDialog, setting DialogResult closes it and ShowDialog
        ' returns OK to the caller.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' ShowDialog returns Cancel, so the caller can tell the two outcomes apart.
        Me.DialogResult = DialogResult.Cancel

    End Sub

End Class
