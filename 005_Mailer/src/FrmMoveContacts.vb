' Dialog that collects a destination email list and up to three field/condition rules for moving
' contacts, without moving anything itself. On load it scales its size, translates its captions,
' and fills the destination combo from _SQL.GetEmailLists with every list except
' CurrentEmailListID, tagging each item with the list ID. The three rule field combos are built
' from the named columns of frmMainInstance.LWList, and every rule combo starts with a blank
' entry. The buttons only set DialogResult, and OK is refused until a destination is chosen.
Imports common
Imports Telerik.WinControls.UI

Public Class FrmMoveContacts

    Private Sub FrmMoveContacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Width and height are multiplied by the same factor, so 400x300 at 1.5 becomes
            ' 600x450; any exception is swallowed and the form keeps its designed size.
            Me.Size = New Size(Me.Size.Width * GetScalingFactor(Me), Me.Size.Height * GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        Me.Text = Translations.GetText("MoveContacts", -1)
        RadLabel1.Text = Translations.GetText("DestinationList", -1)
        radioMoveALL.Text = Translations.GetText("MoveAllContacts", -1)
        radioMoveByRule.Text = Translations.GetText("MoveContactsByRule", -1)
        RadGroupBox1.Text = Translations.GetText("Rules", -1)
        chkAllRulesRequired.Text = Translations.GetText("AllRulesMustMatch", -1)
        btnCancel.Text = Translations.GetText("Cancel", -1)

        cmbDestinationList.Items.Clear()
        Dim lists As List(Of SettingsClass.EmailListsClass) = _SQL.GetEmailLists
        For Each l As SettingsClass.EmailListsClass In lists
            ' The current list is left out so it cannot be picked as its own destination, and the
            ' ID in Tag lets a selection be mapped back without relying on the display name.
            If l.ID <> CurrentEmailListID Then
                Dim newItem As New RadListDataItem(l.Name)
                newItem.Tag = l.ID
                cmbDestinationList.Items.Add(newItem)
            End If
        Next

        cmbRule1Field.Items.Clear()
        ' The blank first entry lets a rule stay unused.
        cmbRule1Field.Items.Add("")
        For Each c As GridViewDataColumn In frmMainInstance.LWList.Columns
            ' Columns whose name is empty or only spaces are skipped; each item shows the column
            ' name but carries FieldName in Tag, and the two can differ.
            If Trim(c.Name) <> "" Then
                Dim newItem As New RadListDataItem(c.Name)
                newItem.Tag = c.FieldName
                cmbRule1Field.Items.Add(newItem)
            End If
        Next

        cmbRule2Field.Items.Clear()
        cmbRule2Field.Items.Add("")
        For Each c As GridViewDataColumn In frmMainInstance.LWList.Columns
            If Trim(c.Name) <> "" Then
                Dim newItem As New RadListDataItem(c.Name)
                newItem.Tag = c.FieldName
                cmbRule2Field.Items.Add(newItem)
            End If
        Next

        cmbRule3Field.Items.Clear()
        cmbRule3Field.Items.Add("")
        For Each c As GridViewDataColumn In frmMainInstance.LWList.Columns
            If Trim(c.Name) <> "" Then
                Dim newItem As New RadListDataItem(c.Name)
                newItem.Tag = c.FieldName
                cmbRule3Field.Items.Add(newItem)
            End If
        Next

        cmbRule1ConditionType.Items.Clear()
        cmbRule1ConditionType.Items.Add("")
        ' No tag is attached, so only the position (blank, Is, IsNot, Contain, NotContain) or the
        ' translated text identifies a condition.
        cmbRule1ConditionType.Items.Add(Translations.GetText("Is", -1))
        cmbRule1ConditionType.Items.Add(Translations.GetText("IsNot", -1))
        cmbRule1ConditionType.Items.Add(Translations.GetText("Contain", -1))
        cmbRule1ConditionType.Items.Add(Translations.GetText("NotContain", -1))

        cmbRule2ConditionType.Items.Clear()
        cmbRule2ConditionType.Items.Add("")
        cmbRule2ConditionType.Items.Add(Translations.GetText("Is", -1))
        cmbRule2ConditionType.Items.Add(Translations.GetText("IsNot", -1))
        cmbRule2ConditionType.Items.Add(Translations.GetText("Contain", -1))
        cmbRule2ConditionType.Items.Add(Translations.GetText("NotContain", -1))

        cmbRule3ConditionType.Items.Clear()
        cmbRule3ConditionType.Items.Add("")
        cmbRule3ConditionType.Items.Add(Translations.GetText("Is", -1))
        cmbRule3ConditionType.Items.Add(Translations.GetText("IsNot", -1))
        cmbRule3ConditionType.Items.Add(Translations.GetText("Contain", -1))
        cmbRule3ConditionType.Items.Add(Translations.GetText("NotContain", -1))

    End Sub

    Private Sub FrmMoveContacts_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' No selection and an item with empty text both count as unselected, and the handler
        ' returns before DialogResult is set.
        If cmbDestinationList.SelectedItem Is Nothing OrElse cmbDestinationList.SelectedItem.Text = "" Then
            MsgBox(Translations.GetText("DestListNotSelected", -1), vbExclamation)
            Exit Sub
        End If

        DialogResult = DialogResult.OK
    End Sub

End Class
