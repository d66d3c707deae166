''' <summary>
''' Dialog where the user picks a destination email list for copying or moving contacts. IsCopy must
''' be set before the form loads, because Load picks the title from it. Load fills the combo with
''' every list except the current one, and each item's Tag holds that list's ID.
''' </summary>
Public Class FrmCopyMoveContacts
    Public Property IsCopy As Boolean

    Private Sub FrmCopyMoveContacts_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub FrmCopyMoveContacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The scaling factor applies to both dimensions, so a factor of 1.5 turns a width of 400
        ' into 600.
        Width *= GetScalingFactor(Me)
        Height *= GetScalingFactor(Me)

        RadLabel1.Text = common.Translations.GetText("DestEmailList", -1)
        btnCancel.Text = common.Translations.GetText("Cancel", -1)
        If IsCopy Then
            Text = common.Translations.GetText("CopyContacts", -1)
        Else
            Text = common.Translations.GetText("MoveContacts", -1)
        End If

        'Fill all email lists

        cmbDestinationList.Items.Clear()
        Dim Lists As List(Of SettingsClass.EmailListsClass) = _SQL.GetEmailLists()
        For Each L In Lists
            ' Leaving out the current list means the destination is always a different list.
            If L.ID <> CurrentEmailListID Then
                Dim Item As New Telerik.WinControls.UI.RadListDataItem(L.Name)
                Item.Tag = L.ID
                cmbDestinationList.Items.Add(Item)
            End If
        Next
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' OK only closes the dialog when an item with non-empty text is chosen; otherwise the form
        ' stays open.
        If cmbDestinationList.SelectedItem Is Nothing OrElse cmbDestinationList.SelectedItem.Text = "" Then
            MsgBox(common.Translations.GetText("DestEmailListNotSelected", -1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
