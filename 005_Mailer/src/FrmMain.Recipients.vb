Imports common
Imports Telerik.WinControls.UI

''' <summary>
''' The Recipients page: its lists (new, rename, remove, stats) and the contacts of the list shown
''' (add, edit, remove, select, copy, move, search, history, unsubscribes).
''' </summary>
Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

#Region "LISTS"
    Private Sub btnListNew2_Click(sender As Object, e As EventArgs) Handles btnListNew2.Click
        Using f As New FrmNewList
            If f.ShowDialog(Me) = DialogResult.OK Then
                If Trim(f.txtName.Text) = "" Then
                    MsgBox(Translations.GetText("ListNameIsEmpty"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                RefreshEmailList(_SQL.AddEmailList(Trim(f.txtName.Text), EmailListDBTypes.Normal))
            End If
        End Using
    End Sub

    Private Sub btnListRename2_Click(sender As Object, e As EventArgs) Handles btnListRename2.Click
        If cmbList2.SelectedItem Is Nothing Then Exit Sub
        Using f As New FrmNewList With {.IsEdit = True, .NameToEdit = cmbList2.SelectedItem.Text}
            If f.ShowDialog(Me) = DialogResult.OK Then
                If Trim(f.txtName.Text) = "" Then
                    MsgBox(Translations.GetText("ListNameIsEmpty"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                _SQL.UpdateEmailListName(Trim(f.txtName.Text), CurrentEmailListID)
                RefreshEmailList(CurrentEmailListID)
            End If
        End Using
    End Sub

    Private Sub btnListRemove2_Click(sender As Object, e As EventArgs) Handles btnListRemove2.Click
        If cmbList2.SelectedItem Is Nothing Then Exit Sub
        If MsgBox(Translations.GetText("RemoveList") & " """ & cmbList2.SelectedItem.Text & """?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        _SQL.DeleteEmailList(CurrentEmailListID)
        RefreshEmailList(0)
    End Sub

    Private Sub btnListStats2_Click(sender As Object, e As EventArgs) Handles btnListStats2.Click
        Using f As New frmStats
            f.ShowDialog(Me)
        End Using
    End Sub
#End Region

#Region "CONTACTS"
    ''' <summary>The contacts of the selected rows; a message says so when none is selected.</summary>
    Private Function SelectedContacts() As List(Of EmailListClass.EmailListItem)
        Dim l As New List(Of EmailListClass.EmailListItem)
        For Each r As GridViewRowInfo In LWList.SelectedRows
            Dim itm = TryCast(r.DataBoundItem, EmailListClass.EmailListItem)
            If itm IsNot Nothing Then l.Add(itm)
        Next
        If l.Count = 0 Then MsgBox(Translations.GetText("NoContactsSelected"), MsgBoxStyle.Exclamation)
        Return l
    End Function

    ''' <summary>One contact with its fields, or every address found in the pasted text; addresses the list holds are skipped.</summary>
    Private Sub btnListItemAdd3_Click(sender As Object, e As EventArgs) Handles btnListItemAdd3.Click, menuListAdd.Click
        Using f As New FrmAddContact
            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim items As New List(Of EmailListClass.EmailListItem)
            If f.TabsContact.SelectedPage Is f.TabSingleContact Then
                Dim itm As New EmailListClass.EmailListItem
                ReadContactFields(itm, f.txtEmail, f.txtName, f.txtSurname, f.txtCompany, f.txtPhone, f.txtFax, f.txtWebsite, f.txtAddress, f.txtIndex, f.txtCity, f.txtState, f.txtCountry, f.txtJob, f.txtDescription, f.txtAge, f.txtUserField1, f.txtUserField2, f.txtUserField3, f.txtUserField4, f.txtUserField5)
                items.Add(itm)
            Else
                Dim emails As New List(Of String)
                GetEmailsFromPlainText(emails, f.txtContacts.Text, False)
                For Each s In emails
                    If IsValidEmail(s) Then items.Add(New EmailListClass.EmailListItem With {.Email = s})
                Next
            End If
            Using conn As New System.Data.SQLite.SQLiteConnection(Settings1.dbString)
                conn.Open()
                For Each itm In items
                    If _SQL.GetEmailID(CurrentEmailListID, itm.Email, Nothing, conn) = 0 Then
                        itm.IsActive = True
                        itm.IsSubscribed = True
                        itm.SubscribeDate = Now
                        _SQL.AddEmailsToListSub(CurrentEmailListID, itm, Nothing, conn)
                    End If
                Next
            End Using
            LoadShowList(CurrentEmailListID)
        End Using
    End Sub

    Private Shared Sub ReadContactFields(itm As EmailListClass.EmailListItem, ParamArray t() As RadTextBox)
        itm.Email = Trim(t(0).Text) : itm.Name = t(1).Text : itm.Surname = t(2).Text : itm.Company = t(3).Text
        itm.Telephone = t(4).Text : itm.Fax = t(5).Text : itm.Website = t(6).Text : itm.Address = t(7).Text
        itm.Zip = t(8).Text : itm.City = t(9).Text : itm.State = t(10).Text : itm.Country = t(11).Text
        itm.Job = t(12).Text : itm.Description = t(13).Text : itm.Age = t(14).Text
        itm.UserField1 = t(15).Text : itm.UserField2 = t(16).Text : itm.UserField3 = t(17).Text
        itm.UserField4 = t(18).Text : itm.UserField5 = t(19).Text
    End Sub

    Private Sub LWList_CellDoubleClick(sender As Object, e As GridViewCellEventArgs) Handles LWList.CellDoubleClick
        Dim itm = TryCast(e.Row.DataBoundItem, EmailListClass.EmailListItem)
        If itm Is Nothing Then Exit Sub
        Using f As New FrmEditContact
            Dim t() As RadTextBox = {f.txtEmail, f.txtName, f.txtSurname, f.txtCompany, f.txtPhone, f.txtFax, f.txtWebsite, f.txtAddress, f.txtIndex, f.txtCity, f.txtState, f.txtCountry, f.txtJob, f.txtDescription, f.txtAge, f.txtUserField1, f.txtUserField2, f.txtUserField3, f.txtUserField4, f.txtUserField5}
            Dim values() As String = {itm.Email, itm.Name, itm.Surname, itm.Company, itm.Telephone, itm.Fax, itm.Website, itm.Address, itm.Zip, itm.City, itm.State, itm.Country, itm.Job, itm.Description, itm.Age, itm.UserField1, itm.UserField2, itm.UserField3, itm.UserField4, itm.UserField5}
            For i = 0 To t.Length - 1
                t(i).Text = values(i)
            Next
            If f.ShowDialog(Me) = DialogResult.OK Then
                ReadContactFields(itm, t)
                _SQL.UpdateEmail(itm)
                e.Row.InvalidateRow()
            End If
        End Using
    End Sub

    Private Sub btnListItemRemove3_Click(sender As Object, e As EventArgs) Handles btnListItemRemove3.Click, menuListRemove.Click
        Dim items = SelectedContacts()
        If items.Count = 0 Then Exit Sub
        If MsgBox(Translations.GetText("RemoveContacts") & " " & items.Count & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        For Each itm In items
            _SQL.RemoveEmailFromList(itm.ID)
        Next
        LoadShowList(CurrentEmailListID)
    End Sub

    Private Sub btnListItemSelectAll3_Click(sender As Object, e As EventArgs) Handles btnListItemSelectAll3.Click
        LWList.SelectAll()
    End Sub

    Private Sub menuListCopy_Click(sender As Object, e As EventArgs) Handles menuListCopy.Click
        Dim items = SelectedContacts()
        If items.Count = 0 Then Exit Sub
        Clipboard.SetText(String.Join(vbCrLf, items.Select(Function(i) i.Email)))
    End Sub

    ''' <summary>Copies (IsCopy) or moves the selected contacts to the list chosen in FrmCopyMoveContacts.</summary>
    Private Sub CopyMoveContacts(IsCopy As Boolean)
        Dim items = SelectedContacts()
        If items.Count = 0 Then Exit Sub
        Using f As New FrmCopyMoveContacts With {.IsCopy = IsCopy}
            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim dest = CInt(f.cmbDestinationList.SelectedItem.Tag)
            If IsCopy Then
                Using conn As New System.Data.SQLite.SQLiteConnection(Settings1.dbString)
                    conn.Open()
                    For Each itm In items
                        If _SQL.GetEmailID(dest, itm.Email, Nothing, conn) = 0 Then _SQL.AddEmailsToListSub(dest, itm, Nothing, conn)
                    Next
                End Using
            Else
                For Each itm In items
                    _SQL.MoveEmailToList(dest, itm.ID)
                Next
                LoadShowList(CurrentEmailListID)
            End If
        End Using
    End Sub

    Private Sub btnCopyContacts3_Click(sender As Object, e As EventArgs) Handles btnCopyContacts3.Click
        CopyMoveContacts(True)
    End Sub

    Private Sub btnMoveContacts23_Click(sender As Object, e As EventArgs) Handles btnMoveContacts23.Click
        CopyMoveContacts(False)
    End Sub

    Private Sub btnSearch3_Click(sender As Object, e As EventArgs) Handles btnSearch3.Click
        Dim f As New FrmSearch
        f.Show(Me)
    End Sub

    ''' <summary>The sending history of the selected contact; a message chosen there opens in the editor.</summary>
    Private Sub btnEmailListHistory3_Click(sender As Object, e As EventArgs) Handles btnEmailListHistory3.Click
        Dim items = SelectedContacts()
        If items.Count = 0 Then Exit Sub
        Using f As New frmHistory With {.Email = items(0).Email, .EmailID = items(0).ID}
            If f.ShowDialog(Me) = DialogResult.Yes AndAlso Settings1.Messages.Exists(Function(m) m.ID = f.MessageGuidToOpen) Then
                RefreshMessagesList(f.MessageGuidToOpen)
                MainTab.SelectedPage = pageCreateEmail
            End If
        End Using
    End Sub

    Private Sub btnEmailListUnsubscribed_Click(sender As Object, e As EventArgs) Handles btnEmailListUnsubscribed.Click
        Using f As New frmUnsubscribed
            f.ShowDialog(Me)
        End Using
    End Sub
#End Region

End Class
