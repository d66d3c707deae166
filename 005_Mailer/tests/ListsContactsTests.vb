Imports System.Windows.Forms
Imports Xunit
Imports _Mailer_

''' <summary>
''' The Recipients page's jobs, through FrmMain as the program starts it, on a fresh database.
''' </summary>
Public Class ListsContactsTests

    ''' <summary>The program's start (with its arguments) on a fresh settings folder, FrmMain shown on the Recipients page.</summary>
    Friend Shared Function StartMainWindow(ParamArray args() As String) As FrmMain
        DataLayerTests.ClearSettings()
        _MainModule.Start(args)
        Dim f As New FrmMain
        f.Show()
        f.MainTab.SelectedPage = f.pageEmailList
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Emails(f As FrmMain) As String()
        Return f.LWList.Rows.Select(Function(r) CType(r.DataBoundItem, EmailListClass.EmailListItem).Email).ToArray()
    End Function

    Private Shared Sub SelectRows(f As FrmMain, ParamArray emails() As String)
        f.LWList.ClearSelection()
        For Each r In f.LWList.Rows
            If emails.Contains(CType(r.DataBoundItem, EmailListClass.EmailListItem).Email) Then r.IsSelected = True
        Next
    End Sub

    <Fact>
    Public Sub ListsNewRenameChooseRemoveAndStats()
        Using f = StartMainWindow()
            Dim d As New Dialogs
            d.Answer(Of FrmNewList)(Sub(n)
                n.txtName.Text = "  "
                n.btnOK.PerformClick()
            End Sub).Message()
            d.Answer(Of FrmNewList)(Sub(n)
                n.txtName.Text = "Customers"
                n.btnOK.PerformClick()
            End Sub)
            Dim shownName As String = Nothing
            d.Answer(Of FrmNewList)(Sub(n)
                shownName = n.txtName.Text
                n.txtName.Text = "Clients"
                n.btnOK.PerformClick()
            End Sub)
            d.Answer(Of FrmNewList)(Sub(n)
                n.txtName.Text = ""
                n.btnOK.PerformClick()
            End Sub).Message()
            d.Message("Yes")
            Dim total As String = Nothing
            d.Answer(Of frmStats)(Sub(s)
                                      Dialogs.WaitUntil(Function() s.LW1.Rows.Count > 0)
                                      total = s.LW1.Rows(0).DataBoundItem.Value
                                      s.Close()
                                  End Sub)
            Using d
                f.btnListNew2.PerformClick()
                Assert.Single(d.Messages)
                Assert.Equal(2, _SQL.GetEmailLists().Count)

                f.btnListNew2.PerformClick()
                Assert.Equal("Customers", f.cmbList2.SelectedItem.Text)
                Assert.Equal(DataLayerTests.ListID("Customers"), _MainModule.CurrentEmailListID)
                Assert.Equal(0, f.LWList.Rows.Count)

                f.btnListRename2.PerformClick()
                Assert.Equal("Customers", shownName)
                Assert.Equal("Clients", f.cmbList2.SelectedItem.Text)
                f.btnListRename2.PerformClick()
                Assert.Equal(2, d.Messages.Count)
                Assert.Equal("Clients", _SQL.GetEmailListName(_MainModule.CurrentEmailListID))

                f.btnListRemove2.PerformClick()
                Assert.DoesNotContain(_SQL.GetEmailLists(), Function(l) l.Name = "Clients")
                Assert.Equal(2, f.cmbList2.Items.Count)

                f.cmbList2.SelectedItem = f.cmbList2.Items.Single(Function(i) i.Text = "Test Email List")
                Assert.Equal(5, f.LWList.Rows.Count)
                f.btnListStats2.PerformClick()
                d.Pump()
                Assert.Equal("5", total)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ContactsAddEditRemoveSelectAllCopyToClipboard()
        Using f = StartMainWindow()
            Dim d As New Dialogs
            d.Answer(Of FrmAddContact)(Sub(a)
                                           a.txtEmail.Text = ""
                                           a.btnOK.PerformClick()
                                           a.btnCancel.PerformClick()
                                       End Sub).Message()
            d.Answer(Of FrmAddContact)(Sub(a)
                a.txtEmail.Text = "new@example.com"
                a.txtName.Text = "Ann"
                a.txtIndex.Text = "12345"
                a.btnOK.PerformClick()
            End Sub)
            d.Answer(Of FrmAddContact)(Sub(a)
                                           a.TabsContact.SelectedPage = a.TabMultiple
                                           a.txtContacts.Text = "a@example.com, b@example.com; test1@testzalveno.com and a@example.com"
                                           a.btnOK.PerformClick()
                                       End Sub)
            Dim shownEmail As String = Nothing
            d.Answer(Of FrmEditContact)(Sub(c)
                shownEmail = c.txtEmail.Text
                c.txtCity.Text = "Oslo"
                c.btnOK.PerformClick()
            End Sub)
            d.Message()
            d.Message("Yes")
            Using d
                f.btnListItemAdd3.PerformClick()
                Assert.Single(d.Messages)
                f.btnListItemAdd3.PerformClick()
                Dim ann = _SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items.Single(Function(c) c.Email = "new@example.com")
                Assert.Equal("12345", ann.Zip)
                Assert.True(ann.IsSubscribed AndAlso ann.IsActive)
                f.menuListAdd.PerformClick()
                Assert.Equal(8, f.LWList.Rows.Count)

                Dim row = Emails(f).ToList().IndexOf("new@example.com")
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.LWList, {New DataGridViewCellEventArgs(0, row)})
                Assert.Equal("new@example.com", shownEmail)
                Assert.Equal("Oslo", _SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items.Single(Function(c) c.Email = "new@example.com").City)

                f.LWList.ClearSelection()
                f.btnListItemRemove3.PerformClick()
                Assert.Equal(2, d.Messages.Count)
                Assert.Equal(8, _SQL.GetCountEmailsFromList(_MainModule.CurrentEmailListID))

                f.btnListItemSelectAll3.PerformClick()
                Assert.Equal(8, f.LWList.SelectedRows.Count)
                f.menuListCopy.PerformClick()
                Assert.Equal(Emails(f).OrderBy(Function(e) e), Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.None).OrderBy(Function(e) e))

                SelectRows(f, "a@example.com", "b@example.com")
                f.menuListRemove.PerformClick()
                Assert.Equal(6, _SQL.GetCountEmailsFromList(_MainModule.CurrentEmailListID))
                Assert.DoesNotContain("a@example.com", Emails(f))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ContactsCopyMoveMoveByRuleAndSearch()
        Using f = StartMainWindow()
            Dim sample = _MainModule.CurrentEmailListID
            Dim other = _SQL.AddEmailList("Other", EmailListDBTypes.Normal)
            Dim pick = Sub(c As FrmCopyMoveContacts)
                           c.cmbDestinationList.SelectedItem = c.cmbDestinationList.Items.Single(Function(i) i.Text = "Other")
                           c.btnOK.PerformClick()
                       End Sub
            Dim d As New Dialogs
            d.Answer(Of FrmCopyMoveContacts)(Sub(c)
                c.btnOK.PerformClick()
                c.btnCancel.PerformClick()
            End Sub).Message()
            d.Answer(pick).Answer(pick)
            d.Answer(Of FrmMoveContacts)(Sub(m)
                                             m.cmbDestinationList.SelectedItem = m.cmbDestinationList.Items.Single(Function(i) i.Text = "Other")
                                             m.radioMoveByRule.IsChecked = True
                                             m.cmbRule1Field.SelectedItem = m.cmbRule1Field.Items.Single(Function(i) CStr(i.Tag) = "City")
                                             m.cmbRule1ConditionType.SelectedIndex = 3
                                             m.txtRule1Condition.Text = "Berlin"
                                             m.btnOK.PerformClick()
                                         End Sub)
            Using d
                SelectRows(f, "test1@testzalveno.com", "test2@testzalveno.com")
                f.btnCopyContacts3.PerformClick()
                Assert.Single(d.Messages)
                f.btnCopyContacts3.PerformClick()
                Assert.Equal(2, _SQL.GetCountEmailsFromList(other))
                Assert.Equal(5, _SQL.GetCountEmailsFromList(sample))

                SelectRows(f, "test3@testzalveno.com")
                f.btnMoveContacts23.PerformClick()
                Assert.Equal(4, f.LWList.Rows.Count)
                f.btnMoveContacts33.PerformClick()
                Assert.Equal({"test1@testzalveno.com", "test2@testzalveno.com", "test5@testzalveno.com"}, Emails(f))
                Assert.Equal(4, _SQL.GetCountEmailsFromList(other))
            End Using

            ' each search goes on after the current row to the next match, wrapping round after the last
            Dim found As New List(Of String)
            Dim s As New Dialogs
            s.Answer(Of FrmSearch)(Sub(x)
                                       For Each needle In {"TEST5", "testzalveno", "testzalveno", "testzalveno"}
                                           x.txtSearch.Text = needle
                                           x.btnOK.PerformClick()
                                           Dim current = f.LWList.CurrentRow
                                           Assert.True(current.IsSelected AndAlso f.LWList.SelectedRows.Single() Is current)
                                           found.Add(CType(current.DataBoundItem, EmailListClass.EmailListItem).Email)
                                       Next
                                       x.txtSearch.Text = "nowhere"
                                       x.btnOK.PerformClick()
                                       x.Close()
                                   End Sub).Message()
            Using s
                f.btnSearch3.PerformClick()
                s.Pump()
                Assert.Single(s.Messages)
                Assert.Equal({"test5@testzalveno.com", "test1@testzalveno.com", "test2@testzalveno.com", "test5@testzalveno.com"}, found)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ContactHistoryUnsubscribesAndTheSelectionButtons()
        Using f = StartMainWindow()
            Dim list = _MainModule.CurrentEmailListID
            Dim test5 = _SQL.LoadEmailList(list, False).Items.Single(Function(c) c.Email = "test5@testzalveno.com")
            _SQL.AddMailingInfoToEmail("r1", test5.ID, _Settings.Settings1.LastMessageID, "Example Email", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now, "")
            If _Settings.Settings1.Unsubscribed Is Nothing Then _Settings.Settings1.Unsubscribed = New List(Of common.UnsubscribeRequestClass)
            _Settings.Settings1.Unsubscribed.Add(New common.UnsubscribeRequestClass With {.Email = "gone@example.com", .DateTime1 = Now})
            Dim historyRows = -1, unsubscribedRows = -1
            Dim d As New Dialogs
            d.Message()
            d.Answer(Of frmHistory)(Sub(h)
                historyRows = h.LW1.Rows.Count
                h.Close()
            End Sub)
            d.Answer(Of frmUnsubscribed)(Sub(u)
                unsubscribedRows = u.LW1.Rows.Count
                u.Close()
            End Sub)
            Using d
                f.LWList.ClearSelection()
                f.btnEmailListHistory3.PerformClick()
                Assert.Single(d.Messages)
                SelectRows(f, test5.Email)
                f.btnEmailListHistory3.PerformClick()
                Assert.Equal(1, historyRows)
                f.btnEmailListUnsubscribed.PerformClick()
                Assert.Equal(1, unsubscribedRows)
            End Using

            SelectRows(f, "test1@testzalveno.com")
            f.btnUNSubscribeSelected3.PerformClick()
            Assert.Equal("4|5|0", _SQL.GetEmailListCounts(list, ""))
            f.btnSubscribeSelected3.PerformClick()
            f.btnUnCheckSelected3.PerformClick()
            Assert.Equal("4|5|0", _SQL.GetEmailListCounts(list, ""))
            f.btnCheckSelected3.PerformClick()
            Assert.Equal("5|5|0", _SQL.GetEmailListCounts(list, ""))
            f.btnBlackList3.PerformClick()
            Assert.Equal(4, f.LWList.Rows.Count)
            Dim black = _SQL.GetEmailLists().Single(Function(l) l.Type = EmailListDBTypes.BlackList).ID
            Assert.Equal("test1@testzalveno.com", _SQL.LoadEmailList(black, False).Items.Single().Email)
        End Using
    End Sub

End Class
