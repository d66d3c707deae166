' Loads email addresses into the verifier's list and keeps the grid, its status column and the
' summary counters matched to that list. Three import routines each take a packed object array and
' fill ValidatorData.Items from a plain-text file, a project file or a CSV parser. Each then posts
' its closing steps through BeginInvoke: rebind the grid, close and dispose frmWaitInstance,
' recompute the statistics. Two lists are shared: ValidatorData holds every item, and
' ValidatorData_Previous, when set, is what the grid is bound to, so removals and status changes
' are applied to both by matching item IDs. Cell values come from the bound list by row index and
' column field name, and column 1 is drawn as a translated status with an icon.
Imports common
Imports Telerik.WinControls.UI

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' obj must be an array of file name, clear-first flag and skip-duplicates flag, in that order.
    ''' The late-bound indexing converts each element implicitly. The whole file is read into
    ''' memory, addresses are pulled out into arrLinks, and each accepted address becomes one
    ''' NotChecked item.
    ''' </summary>
    Private Sub StartImportTXT(obj As Object)

        Dim FileName As String = obj(0)
        Dim ClearData As Boolean = obj(1)
        Dim skipDuplicities As Boolean = obj(2)

        ' Holds lowercased addresses seen in this import only, so it cannot match addresses that
        ' were already in the list from an earlier import kept with ClearData False.
        Dim HashSep = New HashSet(Of String)()

        Try

            ' ClearVerifierData runs through Invoke, so the caller waits until the list has been
            ' replaced on the UI thread before any new item is added.
            If ClearData Then ClearVerifierData()

            Dim arrLinks = New List(Of String)()

            Dim txt = IO.File.ReadAllText(FileName)

            GetEmailsFromPlainText(arrLinks, txt, StopButtonPressed)

            If arrLinks.Count > 0 Then

                Dim TotalLinks As Integer = 0

                Dim CurrentLinks As Integer = 0
                For Each strLink In arrLinks

                    TotalLinks = TotalLinks + 1
                    CurrentLinks = CurrentLinks + 1

                    If strLink <> "" Then

                        If Not skipDuplicities OrElse Not HashSep.Contains(strLink.ToLower()) Then

                            HashSep.Add(strLink.ToLower())

                            Dim itm = New ValidatorDataClass.ValidatorDataClassItem()

                            ' Each item gets its own ID, which removal and status changes later
                            ' use to find the same item in both lists.
                            itm.ID = GetGUID()
                            itm.Email = strLink
                            itm.Status = VerifierEnum.NotChecked
                            itm.Log = ""
                            ValidatorData.Items.Add(itm)

                        End If

                    End If


                    ' TotalLinks is reset to 0 each time it passes 1000, so a report fires every
                    ' 1001 entries. For 5000 addresses the first report comes at CurrentLinks
                    ' 1001, and CInt(1001 * 100 / 5000) = CInt(20.02) = 20. An import of 1000
                    ' addresses or fewer sends no progress report.
                    If TotalLinks > 1000 Then

                        Dim PerComplete As Integer

                        Try

                            ' "/" divides in floating point and CInt rounds the result to the
                            ' nearest whole number. arrLinks.Count is above zero inside this
                            ' branch.
                            PerComplete = CInt(CurrentLinks * 100 / arrLinks.Count)

                        Catch ex As Exception


                        End Try

                        TotalLinks = 0

                        ' Posting with BeginInvoke lets the loop go on without waiting for the
                        ' wait form to repaint.
                        BeginInvoke(Sub()
                                        frmWaitInstance.DebugData(PerComplete)
                                    End Sub)

                    End If


                Next


            End If
        Catch ex As Exception
            ' The exception is only logged. Control still reaches the BeginInvoke below, so the
            ' wait form is closed and the grid refreshed after a failure too.
            Log.Write(ex)

            Task.Run(Sub()


                     End Sub)


        End Try

        ' Runs on the UI thread once the import ends: the grid is rebound to the new items before
        ' the wait form goes away, and the counters are recomputed last.
        BeginInvoke(
            Sub()

                RefreshVerifierData()

                frmWaitInstance.Close()
                frmWaitInstance.Dispose()

                RefreshVerifierDataStats()

            End Sub)

    End Sub



    ''' <summary>
    ''' Same three-element obj as the text import. The extension, compared in lowercase, picks the
    ''' path: ".lep" is read here contact by contact, ".lvp" is handed to OpenProjectSub_NEW. Any
    ''' other extension leaves type at -1 and matches no Case, so nothing is imported, though the
    ''' list is still cleared when asked and the grid refreshed.
    ''' </summary>
    Private Sub StartImportZalveNoProject(obj As Object)

        Dim FileName As String = obj(0)
        Dim ClearData As Boolean = obj(1)
        Dim skipDuplicities As Boolean = obj(2)

        Dim HashSep = New HashSet(Of String)()
        Dim type As Integer = -1

        If FileName.ToLower().EndsWith(".lep") Then
            type = 0
        ElseIf FileName.ToLower().EndsWith(".lvp") Then
            type = 1

        End If


        Try

            If ClearData Then ClearVerifierData()


            Select Case type

                Case 0

                    Dim currentProject = New common.ProjectClass()
                    ' The Nothing checks below guard against a project that comes back with no
                    ' contact list.
                    UniversalGetObjectFromXML_AndRead(FileName, currentProject, Log)

                    If currentProject IsNot Nothing AndAlso currentProject.Contacts IsNot Nothing Then

                        For Each row In currentProject.Contacts

                            ' Only contacts of the email type become items; other contact types
                            ' are passed over.
                            If row.Type = common.ProjectClass.ContactClass.ContactType.Email Then

                                ' The empty Catch means a failure on one contact drops only that
                                ' contact, and the loop continues with the next.
                                Try


                                    Dim itm = New ValidatorDataClass.ValidatorDataClassItem()

                                    itm.ID = GetGUID()
                                    itm.Email = ""
                                    itm.Status = VerifierEnum.NotChecked
                                    itm.Log = ""
                                    ' Contacts with an empty value are skipped, so no item is ever
                                    ' added with an empty Email. With skip-duplicates on, an address
                                    ' already taken from this project, in any case, is skipped too.
                                    If row.Value <> "" AndAlso (Not skipDuplicities OrElse HashSep.Add(row.Value.ToLower())) Then


                                        itm.Email = row.Value


                                        ' Every field is set on each added item, with "" when the
                                        ' source is empty. In VB a Nothing string compares equal
                                        ' to "", so a missing Phone2 also takes the Else branch
                                        ' and stores "". URL goes to Column_Source, KeywordsQueue
                                        ' to Column_Keywords and Street to Column_Address; the
                                        ' other fields keep matching names.
                                        If row.Phone2 <> "" Then
                                            itm.SetPropertyValue("Column_Phone2") = row.Phone2
                                        Else
                                            itm.SetPropertyValue("Column_Phone2") = ""
                                        End If

                                        If row.Name <> "" Then
                                            itm.SetPropertyValue("Column_Name") = row.Name
                                        Else
                                            itm.SetPropertyValue("Column_Name") = ""
                                        End If

                                        If row.URL <> "" Then
                                            itm.SetPropertyValue("Column_Source") = row.URL
                                        Else
                                            itm.SetPropertyValue("Column_Source") = ""
                                        End If


                                        If row.KeywordsQueue <> "" Then
                                            itm.SetPropertyValue("Column_Keywords") = row.KeywordsQueue
                                        Else
                                            itm.SetPropertyValue("Column_Keywords") = ""
                                        End If

                                        If row.Title <> "" Then
                                            itm.SetPropertyValue("Column_Title") = row.Title
                                        Else
                                            itm.SetPropertyValue("Column_Title") = ""
                                        End If

                                        If row.DescriptionMETA <> "" Then
                                            itm.SetPropertyValue("Column_METADescription") = row.DescriptionMETA
                                        Else
                                            itm.SetPropertyValue("Column_METADescription") = ""
                                        End If


                                        If row.KeywordsMETA <> "" Then
                                            itm.SetPropertyValue("Column_METAKeywords") = row.KeywordsMETA
                                        Else
                                            itm.SetPropertyValue("Column_METAKeywords") = ""
                                        End If


                                        If row.Domain <> "" Then
                                            itm.SetPropertyValue("Column_Domain") = row.Domain
                                        Else
                                            itm.SetPropertyValue("Column_Domain") = ""
                                        End If


                                        If row.Country <> "" Then
                                            itm.SetPropertyValue("Column_Country") = row.Country
                                        Else
                                            itm.SetPropertyValue("Column_Country") = ""
                                        End If


                                        If row.City <> "" Then
                                            itm.SetPropertyValue("Column_City") = row.City
                                        Else
                                            itm.SetPropertyValue("Column_City") = ""
                                        End If


                                        If row.Street <> "" Then
                                            itm.SetPropertyValue("Column_Address") = row.Street
                                        Else
                                            itm.SetPropertyValue("Column_Address") = ""
                                        End If

                                        If row.Category <> "" Then
                                            itm.SetPropertyValue("Column_Category") = row.Category
                                        Else
                                            itm.SetPropertyValue("Column_Category") = ""
                                        End If


                                        ' Reached only when the address passed the empty and
                                        ' duplicate checks; otherwise the item built above is
                                        ' dropped.
                                        ValidatorData.Items.Add(itm)


                                    End If

                                Catch
                                End Try

                            End If

                        Next

                    End If

                Case 1

                    ' The file name is passed as a one-element array; skipDuplicities is not
                    ' passed along on this path.
                    OpenProjectSub_NEW({FileName})

            End Select


        Catch ex As Exception
            Log.Write(ex)

            Task.Run(Sub()


                     End Sub)


        End Try

        ' Same closing steps as the text import, run whether or not the import above failed.
        BeginInvoke(
            Sub()

                RefreshVerifierData()

                frmWaitInstance.Close()
                frmWaitInstance.Dispose()

                RefreshVerifierDataStats()

            End Sub)

    End Sub

    ''' <summary>
    ''' obj has five elements: file name, name, id, clear-first flag and skip-first-row flag.
    ''' Clearing and header skipping are left to GetCSVData.
    ''' </summary>
    Private Sub StartImportCSV(obj As Object)

        Dim FileName As String = obj(0)
        Dim name As String = obj(1)
        ' Val reads a leading number and ignores what follows: "12abc" gives 12, and text with no
        ' leading digits gives 0.
        Dim id As Integer = CInt(Val(obj(2)))
        Dim ClearData As Boolean = obj(3)
        Dim SkipFirstRow As Boolean = obj(4)


        Try


            Dim total As Integer = 0


            ' ReadLines streams the file once just to count physical lines, before the parser
            ' reads it again. A quoted field that spans several lines raises this count above the
            ' number of records.
            total = System.IO.File.ReadLines(FileName).Count()

            Dim reader = New FileIO.TextFieldParser(FileName)

            GetCSVData(reader, name, id, ClearData, SkipFirstRow, total)

            reader.Close()

        Catch ex As Exception
            Log.Write(ex)

            Task.Run(Sub()


                     End Sub)


        End Try

        BeginInvoke(
            Sub()

                RefreshVerifierData()

                frmWaitInstance.Close()
                frmWaitInstance.Dispose()

                RefreshVerifierDataStats()

            End Sub)

    End Sub



    ''' <summary>
    ''' Marshals to the UI thread with Invoke and blocks the caller until done, so the import
    ''' workers can call it. Detaching DataSource first means the grid is not bound while its
    ''' columns are removed and the list is replaced. The new empty list is then bound straight
    ''' away.
    ''' </summary>
    Private Sub ClearVerifierData()

        Invoke(Sub()

                   ResetFilter()

                   LW1.DataSource = Nothing
                   LW1.Columns.Clear()

                   ValidatorData = New ValidatorDataClass()
                   LW1.DataSource = ValidatorData.Items

                   txtLog.Text = ""

               End Sub)

    End Sub

    ''' <summary>
    ''' Touches LW1 directly, so it must run on the UI thread; the import routines reach it through
    ''' BeginInvoke. Column width is 200 scaled for the form, for example 300 at a factor of 1.5.
    ''' </summary>
    Private Sub RefreshVerifierData()

        Dim width = CInt(200 * GetScalingFactor(Me))

        LW1.DataSource = Nothing
        LW1.Columns.Clear()


        ' Columns are built from the list the grid will show: ValidatorData_Previous when it is
        ' set, otherwise the full list.
        Dim data = If(ValidatorData_Previous Is Nothing, ValidatorData.Items, ValidatorData_Previous.Items)

        ' With an empty list the grid is left unbound with no columns, which is the state after a
        ' new document.
        If data.Count > 0 Then

            ' Columns come only from the first item's property names, so fields that exist only on
            ' later items get no column.
            Dim properties = data(0).GetPropertyNames()

            For Each name As String In properties

                Select Case name

                    ' Email keeps a fixed header, Status gets a translated one, Log and ID get no
                    ' column, and any other property is shown under its own name.
                    ' LW1_CellFormatting treats column index 1 as the status column, so Status has
                    ' to be the second column added here.
                    Case "Email"

                        Dim col = New GridViewTextBoxColumn("Email", name) With {.Width = width}
                        LW1.Columns.Add(col)


                    Case "Status"

                        Dim col = New GridViewTextBoxColumn(common.Translations.GetText("Status"), name) With {.Width = width}
                        LW1.Columns.Add(col)

                    Case "Log", "ID"

                    Case Else

                        Dim col = New GridViewTextBoxColumn(name, name) With {.Width = width}
                        LW1.Columns.Add(col)

                End Select
            Next

            ' Binding happens after the columns exist, so the grid maps each column to its item
            ' field by FieldName.
            If ValidatorData_Previous Is Nothing Then
                LW1.DataSource = ValidatorData.Items
            Else
                LW1.DataSource = ValidatorData_Previous.Items
            End If


        End If

    End Sub


    ' NEW FILE, NEW DOCUMENT ...
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click, menuNewProject.Click

        btnNewSub()

    End Sub


    ''' <summary>
    ''' Forgets the last project path, then empties the list, rebinds and recomputes the counters.
    ''' Called from a UI handler, so the Invoke inside ClearVerifierData runs at once on the same
    ''' thread.
    ''' </summary>
    Private Sub btnNewSub()

        Settings1.LastProjectFile = ""

        ClearVerifierData()
        RefreshVerifierData()
        RefreshVerifierDataStats()

        RefreshTime()
        RefreshLiveThreads()

    End Sub

    Private Sub LW1_CellValueNeeded(sender As Object, e As GridViewCellValueEventArgs) Handles LW1.CellValueNeeded

        If ValidatorData IsNot Nothing Then

            Dim rowIndex = e.RowIndex

            Dim columnName = e.Column.FieldName

            ' While a filter is set the grid shows ValidatorData_Previous, as RefreshVerifierData
            ' binds it.
            Dim data = If(ValidatorData_Previous Is Nothing, ValidatorData, ValidatorData_Previous)

            ' A row index at or past the end of the list leaves e.Value unset instead of throwing.
            If rowIndex < data.Items.Count Then
                Dim itm = data.Items(rowIndex)

                If itm IsNot Nothing Then
                    ' Reads the item through its indexer using the column's FieldName, which
                    ' RefreshVerifierData sets to the property name.
                    e.Value = itm(columnName)
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Only visible cells are formatted. Telerik grids reuse cell elements while scrolling, so
    ''' every branch sets or clears the image to avoid an icon left over from another cell.
    ''' </summary>
    Private Sub LW1_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles LW1.CellFormatting

        If e.CellElement.IsElementVisible Then

            If e.CellElement.ColumnIndex = 1 Then


                e.CellElement.ImageAlignment = ContentAlignment.MiddleLeft
                e.CellElement.TextImageRelation = TextImageRelation.ImageBeforeText


                ' Val then CInt turns the cell value into an integer: 2 or "2" gives 2, and
                ' non-numeric text gives 0. An unmatched number clears the icon but leaves the
                ' cell text as it was.
                Select Case CInt(Val(e.CellElement.Value))
                    Case VerifierEnum.NotChecked
                        e.CellElement.Text = common.Translations.GetText("NotVerified2")
                        e.CellElement.Image = My.Resources.email_unknown16
                    Case VerifierEnum.Valid
                        e.CellElement.Text = common.Translations.GetText("Valid2")
                        e.CellElement.Image = My.Resources.email_valid16
                    Case VerifierEnum.Invalid
                        e.CellElement.Text = common.Translations.GetText("Invalid2")
                        e.CellElement.Image = My.Resources.email_invalid16
                    Case VerifierEnum.Temp
                        e.CellElement.Text = common.Translations.GetText("Temporary2")
                        e.CellElement.Image = My.Resources.email_invalid16
                    Case VerifierEnum.NotSure
                        e.CellElement.Text = common.Translations.GetText("Indefinite2")
                        e.CellElement.Image = My.Resources.email_temp16

                    Case Else
                        e.CellElement.Image = Nothing


                End Select

            Else

                e.CellElement.Image = Nothing
            End If


        End If


    End Sub


    ''' <summary>
    ''' Item IDs and row objects are gathered first, and rows are removed only afterwards, so
    ''' LW1.SelectedRows is not changed while it is being enumerated. Each ID is then removed from
    ''' both lists with RemoveAll, one pass per selected ID.
    ''' </summary>
    Private Sub menuRemoveSelected_Click(sender As Object, e As EventArgs) Handles menuRemoveSelected.Click, m_RemoveSelected.Click, m_context_removeselected.Click

        If LW1.SelectedRows IsNot Nothing Then

            Dim lst = New List(Of String)()
            Dim rowList = New List(Of Object)()

            For Each row As GridViewRowInfo In LW1.SelectedRows

                ' DataBoundItem is cast to the item class, which holds only while the grid is
                ' bound to a list of these items.
                lst.Add(CType(row.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).ID)
                rowList.Add(row)

            Next


            For Each row As Object In rowList
                LW1.Rows.Remove(row)
            Next

            For Each strID In lst


                ValidatorData.Items.RemoveAll(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                  Return m.ID = strID
                                              End Function)

                If ValidatorData_Previous IsNot Nothing Then
                    ValidatorData_Previous.Items.RemoveAll(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                               Return m.ID = strID
                                                           End Function)
                End If

            Next

            ' Counters are recomputed from ValidatorData, which has just lost the removed items.
            RefreshVerifierDataStats()

        End If

    End Sub

    Private Sub LW1_SelectionChanged(sender As Object, e As EventArgs) Handles LW1.SelectionChanged

        Try

            If LW1.SelectedRows.Count > 0 Then

                ' The grid row position is used as an index into the bound list, so it names the
                ' right item only while grid order matches list order.
                Dim row = LW1.Rows.IndexOf(LW1.SelectedRows(0))

                Dim strText = If(ValidatorData_Previous Is Nothing, ValidatorData, ValidatorData_Previous).Items(row).Log

                ' A log with bare line feeds is converted so the text box shows separate lines:
                ' "a\nb" becomes "a\r\nb". A log that already contains a carriage return is left
                ' as is.
                If Not strText.Contains(vbCr) Then


                    strText = Replace(strText, vbLf, vbCrLf)

                End If

                ' The empty Catch below keeps txtLog unchanged when the index is out of range or
                ' the item has no Log.
                txtLog.Text = strText
            End If

        Catch
        End Try


    End Sub


    ''' <summary>
    ''' Counts always come from ValidatorData, never from ValidatorData_Previous, so the totals
    ''' describe the whole list even while the grid shows the other one. Each status is counted in
    ''' its own pass. Only the label and bar updates are posted to the UI thread; the counting runs
    ''' on the caller's thread.
    ''' </summary>
    Private Sub RefreshVerifierDataStats()

        Dim wsCount As Integer
        Dim noTest As Integer
        Dim valid As Integer
        Dim invalid As Integer
        Dim checkAgain As Integer
        Dim temporary As Integer

        If ValidatorData IsNot Nothing Then

            wsCount = ValidatorData.Items.Count

            noTest = ValidatorData.Items.Where(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                   Return m.Status = VerifierEnum.NotChecked
                                               End Function).Count

            valid = ValidatorData.Items.Where(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                  Return m.Status = VerifierEnum.Valid
                                              End Function).Count


            invalid = ValidatorData.Items.Where(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                    Return m.Status = VerifierEnum.Invalid
                                                End Function).Count

            temporary = ValidatorData.Items.Where(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                      Return m.Status = VerifierEnum.Temp
                                                  End Function).Count

            checkAgain = ValidatorData.Items.Where(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                       Return m.Status = VerifierEnum.NotSure
                                                   End Function).Count

            BeginInvoke(Sub()
                            ' "Verified" counts everything not NotChecked: 10 items with 3
                            ' NotChecked reads "Verified: 7 / 10".
                            lblProgress.Text = common.Translations.GetText("Verified") & ": " & (wsCount - noTest) & " / " & wsCount
                            lblValid.Text = common.Translations.GetText("Valid") & ": " & valid
                            lblInvalid.Text = common.Translations.GetText("Invalid") & ": " & invalid
                            lblUnknown.Text = common.Translations.GetText("Indefinite") & ": " & checkAgain
                            lblTemp.Text = common.Translations.GetText("Temporary") & ": " & temporary

                            ' Every bar's Maximum is set to the item count before any Value is
                            ' assigned, so each value stays within range. With an empty list,
                            ' maximum and values are all 0.
                            For Each bar In {barProgress, barValid, barInvalid, barUnknown, barTemp}
                                bar.Maximum = wsCount
                            Next
                            barProgress.Value = wsCount - noTest
                            barValid.Value = valid
                            barInvalid.Value = invalid
                            barUnknown.Value = checkAgain
                            barTemp.Value = temporary
                        End Sub)

        End If

    End Sub



    ''' <summary>
    ''' With toAll False, only the items behind the selected rows change, and each row is redrawn.
    ''' With toAll True every item in ValidatorData changes and the grid is rebound. Either way the
    ''' changed IDs are gathered, and the matching items in ValidatorData_Previous get the same
    ''' status and an empty Log. Only those ValidatorData_Previous copies have their Log cleared.
    ''' </summary>
    Private Sub SetStatus(ByVal s As VerifierEnum, Optional toAll As Boolean = False)

        If LW1.Rows.Count = 0 Then Exit Sub

        Dim list = New List(Of String)()


        If Not toAll Then
            For Each mentionRow As GridViewRowInfo In LW1.SelectedRows
                ' Val(s) reads the enum's numeric value, and CInt stores it as an integer status.
                CType(mentionRow.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Status = CInt(Val(s))
                mentionRow.InvalidateRow()
                list.Add(CType(mentionRow.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).ID)
            Next

        Else
            For Each mentionRow In ValidatorData.Items
                mentionRow.Status = s
                list.Add(mentionRow.ID)

            Next

            RefreshVerifierData()
        End If

        RefreshVerifierDataStats()


        If ValidatorData_Previous IsNot Nothing Then


            For Each strID In list

                Dim source As ValidatorDataClass.ValidatorDataClassItem = ValidatorData_Previous.Items.Find(Function(ByVal m As ValidatorDataClass.ValidatorDataClassItem)
                                                                                                               Return m.ID = strID
                                                                                                           End Function)

                If source IsNot Nothing Then

                    source.Status = CInt(Val(s))
                    source.Log = ""

                End If
            Next

        End If


    End Sub


    ''' <summary>
    ''' Each handler below joins three menu items to one status and applies it to the selected rows
    ''' only, since toAll keeps its default of False.
    ''' </summary>
    Private Sub menuSetUnknown_Click(sender As Object, e As EventArgs) Handles menuSetUnknown.Click, m_NotChecked.Click, m_context_not_checked.Click
        SetStatus(VerifierEnum.NotChecked)
    End Sub

    Private Sub menuSetInvalid_Click(sender As Object, e As EventArgs) Handles menuSetInvalid.Click, m_Invalid.Click, m_context_invalid.Click
        SetStatus(VerifierEnum.Invalid)
    End Sub

    Private Sub menuSetNotSure_Click(sender As Object, e As EventArgs) Handles menuSetNotSure.Click, m_Unknown.Click, m_context_unknown.Click
        SetStatus(VerifierEnum.NotSure)
    End Sub
    Private Sub menuSetTemp_Click(sender As Object, e As EventArgs) Handles menuSetTemp.Click, m_Temporary.Click, m_context_temporary.Click
        SetStatus(VerifierEnum.Temp)
    End Sub

    Private Sub menuSetValid_Click(sender As Object, e As EventArgs) Handles menuSetValid.Click, m_Valid.Click, m_context_valid.Click
        SetStatus(VerifierEnum.Valid)
    End Sub

End Class
