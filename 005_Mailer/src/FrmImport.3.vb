' Builds the import wizard's field mapping and runs the import itself. GetLEPLVPFields samples a
' project file for the field names that hold data, and ShowFields puts that list into twenty
' mapping drop-downs through ControlAddFields, each with a blank first entry. GetFieldsToImport
' turns the user's choices into a map from target field number to source field position. DoImport
' reads the settings through the UI thread, picks a source by ImportMode and passes the map to the
' CSV, text, spreadsheet or project importers. DoImportLEP looks up names in LEPLVPFields by those
' positions, so that list must keep the order the drop-downs showed.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Management
Imports System.Data.SQLite
Imports common
Imports c_common

Partial Public Class FrmImport
    Inherits Telerik.WinControls.UI.RadForm

#Region "Field End"

    Private Sub GetLEPLVPFields(sFile As String, ByRef SrcFields As List(Of String))
        ' -1 means the extension is neither .lep nor .lvp, so no case below runs and SrcFields is
        ' left as it was.
        Dim oMode As Integer = -1

        ' The extension test ignores case, so "Data.LEP" and "data.lep" both pick mode 0.
        If sFile.ToLower.EndsWith(".lep") Then
            oMode = 0
        ElseIf sFile.ToLower.EndsWith(".lvp") Then
            oMode = 1
        End If

        ' Any read or parse failure is logged and swallowed, so the caller gets whatever names
        ' were added before the error.
        Try
            Select Case oMode
                Case 0
                    Dim p_project As New ProjectClass()
                    UniversalGetObjectFromXML_AndRead(sFile, p_project, Log)

                    If Not p_project Is Nothing Then
                        If Not p_project.Contacts Is Nothing Then
                            ' One flag per known contact property; a flag turns on once any
                            ' sampled contact has a non-empty value there, so columns empty in
                            ' every sampled contact are never offered.
                            Dim pEmail As Boolean = False
                            Dim pPhone2 As Boolean = False
                            Dim pName As Boolean = False
                            Dim pURL As Boolean = False
                            Dim pKW As Boolean = False
                            Dim pTitle As Boolean = False
                            Dim pDesc As Boolean = False
                            Dim pKWM As Boolean = False
                            Dim pDomain As Boolean = False
                            Dim pCity As Boolean = False
                            Dim pStreet As Boolean = False
                            Dim pCountry As Boolean = False
                            Dim pZip As Boolean = False
                            Dim pCategory As Boolean = False

                            ' Samples contacts 0 through MaxPreview inclusive, so at most
                            ' MaxPreview + 1 contacts are checked. With no contacts the upper
                            ' bound is -1 and the loop does not run.
                            For x As Integer = 0 To Math.Min(p_project.Contacts.Count - 1, MaxPreview)

                                If p_project.Contacts(x).Value <> "" Then pEmail = True
                                If p_project.Contacts(x).Phone2 <> "" Then pPhone2 = True
                                If p_project.Contacts(x).Name <> "" Then pName = True
                                If p_project.Contacts(x).URL <> "" Then pURL = True
                                If p_project.Contacts(x).KeywordsQueue <> "" Then pKW = True
                                If p_project.Contacts(x).Title <> "" Then pTitle = True
                                If p_project.Contacts(x).DescriptionMETA <> "" Then pDesc = True
                                If p_project.Contacts(x).KeywordsMETA <> "" Then pKWM = True
                                If p_project.Contacts(x).Domain <> "" Then pDomain = True
                                If p_project.Contacts(x).City <> "" Then pCity = True
                                If p_project.Contacts(x).Street <> "" Then pStreet = True
                                If p_project.Contacts(x).Country <> "" Then pCountry = True
                                If p_project.Contacts(x).Zip <> "" Then pZip = True
                                If p_project.Contacts(x).Category <> "" Then pCategory = True
                            Next

                            ' Names are appended in this fixed order, not in the order they were
                            ' first found. Their positions become the "(n)" numbers in the
                            ' drop-downs and the values GetFieldsToImport returns.
                            If pEmail Then SrcFields.Add("Value")
                            If pPhone2 Then SrcFields.Add("Phone2")
                            If pName Then SrcFields.Add("Name")
                            If pURL Then SrcFields.Add("URL")
                            If pKW Then SrcFields.Add("KeywordsQueue")
                            If pTitle Then SrcFields.Add("Title")
                            If pDesc Then SrcFields.Add("DescriptionMETA")
                            If pKWM Then SrcFields.Add("KeywordsMETA")
                            If pDomain Then SrcFields.Add("Domain")
                            If pCity Then SrcFields.Add("City")
                            If pStreet Then SrcFields.Add("Street")
                            If pCountry Then SrcFields.Add("Country")
                            If pZip Then SrcFields.Add("Zip")
                            If pCategory Then SrcFields.Add("Category")
                        End If
                    End If
                Case 1
                    ' Validator files have no fixed schema, so the property names of each sampled
                    ' item are collected instead.
                    Dim p_project As New ValidatorDataClass()
                    UniversalGetObjectFromXML_AndRead(sFile, p_project, Log)

                    If Not p_project Is Nothing Then
                        If Not p_project.Items Is Nothing Then
                            ' Names are kept in first-seen order across the sampled items, and
                            ' Contains stops duplicates. Example: items with {Email, Name} and
                            ' {Name, Phone} give Email, Name, Phone.
                            For x As Integer = 0 To Math.Min(p_project.Items.Count - 1, MaxPreview)
                                For Each pp In p_project.Items(x).GetPropertyNames
                                    If Not SrcFields.Contains(pp) Then
                                        SrcFields.Add(pp)
                                    End If
                                Next
                            Next
                        End If
                    End If
            End Select
        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every drop-down gets the same list, so a given "(n)" number means the same source field in
    ''' each one. The order of controls here has no effect; the target field is fixed by the control
    ''' in GetFieldsToImport.
    ''' </summary>
    Private Sub ShowFields(SrcFields As List(Of String))
        ControlAddFields(cmbEmail, SrcFields)
        ControlAddFields(cmbName, SrcFields)
        ControlAddFields(cmbSurname, SrcFields)
        ControlAddFields(cmbCompany, SrcFields)
        ControlAddFields(cmbPhone, SrcFields)
        ControlAddFields(cmbFax, SrcFields)
        ControlAddFields(cmbWebsite, SrcFields)
        ControlAddFields(cmbAddress, SrcFields)
        ControlAddFields(cmbZip, SrcFields)
        ControlAddFields(cmbCity, SrcFields)
        ControlAddFields(cmbState, SrcFields)
        ControlAddFields(cmbCountry, SrcFields)
        ControlAddFields(cmbJob, SrcFields)
        ControlAddFields(cmbDescription, SrcFields)

        ControlAddFields(cmbAge, SrcFields)
        ControlAddFields(cmbUserField1, SrcFields)
        ControlAddFields(cmbUserField2, SrcFields)
        ControlAddFields(cmbUserField3, SrcFields)
        ControlAddFields(cmbUserField4, SrcFields)
        ControlAddFields(cmbUserField5, SrcFields)
    End Sub

    Private Sub RadDropDownList1_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmbEmail.PopupOpening, cmbName.PopupOpening, cmbSurname.PopupOpening, cmbCompany.PopupOpening, cmbPhone.PopupOpening, cmbFax.PopupOpening, cmbWebsite.PopupOpening, cmbAddress.PopupOpening, cmbZip.PopupOpening, cmbCity.PopupOpening, cmbState.PopupOpening, cmbCountry.PopupOpening, cmbJob.PopupOpening, cmbDescription.PopupOpening, cmbAge.PopupOpening, cmbUserField1.PopupOpening, cmbUserField2.PopupOpening, cmbUserField3.PopupOpening, cmbUserField4.PopupOpening, cmbUserField5.PopupOpening
        ' Sizes the popup of whichever mapping drop-down is opening so the longest source field
        ' name fits.
        Dim señderito = (TryCast(sender, Telerik.WinControls.UI.RadDropDownListElement))

        Dim nWidth As Single = 0
        ' Width is the widest item text measured in the control's own font.
        For x As Integer = 0 To señderito.Items.Count - 1
            nWidth = Math.Max(nWidth, TextRenderer.MeasureText(señderito.Items(x).Text, señderito.Font).Width)
        Next

        ' Estimates the list height as item count times (ItemHeight - 1). Example: 30 items of
        ' height 21 give 600, which is more than a DropDownHeight of 200, so the scroll bar width
        ' is added to stop it covering the text.
        If señderito.Items.Count * (señderito.ItemHeight - 1) > señderito.DropDownHeight Then
            nWidth = nWidth + señderito.ListElement.VScrollBar.Size.Width
        End If

        ' The extra 20 pixels are padding. Example: widest text 180 plus a 17-pixel scroll bar
        ' gives a popup 217 wide.
        señderito.Popup.Width = CInt(nWidth) + 20
        ' The height does not depend on the item count; it is always 70% of the form's height.
        señderito.Popup.Height = Int(Me.Height * 0.7)
    End Sub

    ''' <summary>
    ''' Resets the list so a new field scan replaces the old entries instead of adding to them.
    ''' </summary>
    Private Sub ControlAddFields(ByRef Ctrl As Telerik.WinControls.UI.RadDropDownList, _
                                 SrcFields As List(Of String))

        Ctrl.Items.Clear()
        ' Index 0 is a blank entry meaning "not mapped"; GetFieldsToImport skips it.
        Ctrl.Items.Add("")

        Dim i As Integer = 0
        For Each s In SrcFields
            ' Item k shows SrcFields(k - 1) with its zero-based position. Example: {"Value",
            ' "Name"} gives "", "(0) Value", "(1) Name".
            Ctrl.Items.Add("(" & i & ") " & s)
            i = i + 1
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Returns target field number to source field position; drop-downs left blank or with nothing
    ''' selected are left out.
    ''' </summary>
    Private Function GetFieldsToImport() As Dictionary(Of Integer, Integer)
        Dim Result As New Dictionary(Of Integer, Integer)

        Try
            'Key: DB field, Value: Real field
            If cmbEmail.SelectedIndex > 0 Then Result.Add(0, cmbEmail.SelectedIndex - 1)
            ' SelectedIndex minus 1 removes the blank entry. Example: choosing "(1) Name" in
            ' cmbName (item 2) stores key 1 with value 1.
            If cmbName.SelectedIndex > 0 Then Result.Add(1, cmbName.SelectedIndex - 1)
            If cmbSurname.SelectedIndex > 0 Then Result.Add(2, cmbSurname.SelectedIndex - 1)
            If cmbCompany.SelectedIndex > 0 Then Result.Add(3, cmbCompany.SelectedIndex - 1)
            If cmbPhone.SelectedIndex > 0 Then Result.Add(4, cmbPhone.SelectedIndex - 1)
            If cmbFax.SelectedIndex > 0 Then Result.Add(5, cmbFax.SelectedIndex - 1)
            If cmbWebsite.SelectedIndex > 0 Then Result.Add(6, cmbWebsite.SelectedIndex - 1)
            If cmbAddress.SelectedIndex > 0 Then Result.Add(7, cmbAddress.SelectedIndex - 1)
            If cmbZip.SelectedIndex > 0 Then Result.Add(8, cmbZip.SelectedIndex - 1)
            If cmbCity.SelectedIndex > 0 Then Result.Add(9, cmbCity.SelectedIndex - 1)
            If cmbState.SelectedIndex > 0 Then Result.Add(10, cmbState.SelectedIndex - 1)
            If cmbCountry.SelectedIndex > 0 Then Result.Add(11, cmbCountry.SelectedIndex - 1)
            If cmbJob.SelectedIndex > 0 Then Result.Add(12, cmbJob.SelectedIndex - 1)
            If cmbDescription.SelectedIndex > 0 Then Result.Add(13, cmbDescription.SelectedIndex - 1)

            ' Keys 14–19 cover the age and user fields. Each key is added at most once, so Add
            ' cannot hit a duplicate.
            If cmbAge.SelectedIndex > 0 Then Result.Add(14, cmbAge.SelectedIndex - 1)
            If cmbUserField1.SelectedIndex > 0 Then Result.Add(15, cmbUserField1.SelectedIndex - 1)
            If cmbUserField2.SelectedIndex > 0 Then Result.Add(16, cmbUserField2.SelectedIndex - 1)
            If cmbUserField3.SelectedIndex > 0 Then Result.Add(17, cmbUserField3.SelectedIndex - 1)
            If cmbUserField4.SelectedIndex > 0 Then Result.Add(18, cmbUserField4.SelectedIndex - 1)
            If cmbUserField5.SelectedIndex > 0 Then Result.Add(19, cmbUserField5.SelectedIndex - 1)
        Catch
        End Try

        ' The empty Catch means a failure returns whatever mappings were added before it, or an
        ' empty map.
        Return Result
    End Function

#Region "Import Feat"
    ''' <summary>
    ''' Runs the chosen import end to end. Control reads go through Invoke, which waits for the UI
    ''' thread, and status changes go through BeginInvoke, which does not wait.
    ''' </summary>
    Private Sub DoImport()

        Dim sPath As String
        Dim Delimiter As String
        Dim OperationMode As Integer
        Dim AlreadyValidated As Boolean

        Dim URL As String
        Dim iNumLines As Integer
        Dim SubscribeIfExists As Boolean


        ' Settings are copied into locals first so the import below does not touch controls
        ' outside the UI thread.
        Me.Invoke(Sub()
                      sPath = ImportPath()
                      Delimiter = ImportDelimiter()
                      OperationMode = ImportOperation()
                      AlreadyValidated = ImportFirstLineFields()

                      URL = txtURL.Text
                      SubscribeIfExists = ImportSubscribeIfExists()
                  End Sub)
        ' Zero is the default; each source branch below sets its own line count for the progress
        ' bar.
        iNumLines = 0

        Dim FieldsToImport As Dictionary(Of Integer, Integer)

        ' The Back and Next buttons and the interface timer stay off while the import runs and are
        ' turned back on at the end.
        Me.BeginInvoke(Sub()
                           lblStatus.Text = Translations.GetText("Processing", -1)
                           btnPrev.Enabled = False
                           btnNext.Enabled = False
                           tmrInterface.Enabled = False
                       End Sub)

        Select Case ImportMode
            Case ImportStepEnum.ImportFromURL
                Me.Invoke(Sub()
                              FieldsToImport = GetFieldsToImport()
                          End Sub)

                ' An empty download skips the import, but the status still ends as "Completed".
                Dim ContentsURL As String = DownloadURL(URL, True)

                If ContentsURL <> "" Then
                    ' Counts lines by splitting on line feeds, so a trailing newline adds one.
                    ' Example: "a\nb\nc\n" gives 4.
                    iNumLines = ContentsURL.Split(vbLf).Length

                    Me.Invoke(Sub()
                                  ProgressBar1.Maximum = iNumLines
                              End Sub)

                    ' The downloaded text is parsed from memory, so nothing is written to disk.
                    Dim p_Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(New System.IO.StringReader(ContentsURL))
                    GetData(p_Parser, Delimiter, FieldsToImport, iNumLines, AlreadyValidated, OperationMode, SubscribeIfExists, False)
                End If
            Case ImportStepEnum.ImportFromFile
                Me.Invoke(Sub()
                              ' Exit Sub leaves only this lambda, not DoImport. FieldsToImport
                              ' then stays Nothing, and the check below is what stops the import.
                              If Not FileIO.FileSystem.FileExists(sPath) Then
                                  MsgBox(Translations.GetText("No valid file selected.", -1), MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly)
                                  Exit Sub
                              End If

                              FieldsToImport = GetFieldsToImport()

                          End Sub)

                ' A missing file still falls through to the "Completed" status and turns the
                ' buttons back on.
                If FieldsToImport IsNot Nothing Then DoImportCSV(sPath, iNumLines, Delimiter, FieldsToImport, AlreadyValidated, OperationMode, SubscribeIfExists)

            Case ImportStepEnum.ImportFromClipboard
                Dim Contents As String

                Me.Invoke(Sub()
                              ' Clipboard access is done on the UI thread.
                              Contents = Clipboard.GetText

                          End Sub)
                ' Clipboard text that is only whitespace is treated as empty and imports nothing.
                If Trim(Contents) <> "" Then
                    iNumLines = Contents.Split(vbLf).Length

                    Me.Invoke(Sub()
                                  FieldsToImport = GetFieldsToImport()
                                  ProgressBar1.Maximum = iNumLines
                              End Sub)

                    Dim p_Parser As Microsoft.VisualBasic.FileIO.TextFieldParser
                    p_Parser = New Microsoft.VisualBasic.FileIO.TextFieldParser(New System.IO.StringReader(Contents))
                    GetData(p_Parser, Delimiter, FieldsToImport, iNumLines, AlreadyValidated, OperationMode, SubscribeIfExists, True)

                End If
            Case ImportStepEnum.ImportFromTXT
                Me.Invoke(Sub()
                              FieldsToImport = GetFieldsToImport()
                          End Sub)

                ' The whole file is loaded into memory only to count lines for the progress bar;
                ' parsing then reads the file again from its path.
                Dim s0 As New MemoryStream(File.ReadAllBytes(sPath))
                iNumLines = s0.CountLines(Nothing)

                Me.Invoke(Sub()
                              ProgressBar1.Maximum = iNumLines
                          End Sub)

                Dim p_Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(sPath)
                GetData(p_Parser, Delimiter, FieldsToImport, iNumLines, AlreadyValidated, OperationMode, SubscribeIfExists, True)
            Case ImportStepEnum.ImportFromXLS
                Me.Invoke(Sub()
                              FieldsToImport = GetFieldsToImport()
                          End Sub)

                ' Removes any CSV left from an earlier run before the workbook is saved over it.
                If File.Exists(GetAppDataPath() & "\temp-xls-to-csv.csv") Then
                    File.Delete(GetAppDataPath() & "\temp-xls-to-csv.csv")
                End If

                ' Converts the spreadsheet to a CSV file in the app data folder. That file is then
                ' imported like any other CSV.
                Using workbook As New Aspose.Cells.Workbook(sPath)
                    workbook.Save(GetAppDataPath() & "\temp-xls-to-csv.csv")
                End Using

                ' A comma is used as the delimiter here whatever the user chose, because the
                ' converted file is written with commas.
                DoImportCSV(GetAppDataPath() & "\temp-xls-to-csv.csv", iNumLines, ",", FieldsToImport, AlreadyValidated, OperationMode, SubscribeIfExists)
            Case ImportStepEnum.ImportFromLEPLVP
                Me.Invoke(Sub()
                              FieldsToImport = GetFieldsToImport()
                          End Sub)

                ' Picks the importer by extension, ignoring case. Other extensions import nothing
                ' but still report "Completed".
                If sPath.ToLower.EndsWith(".lep") Then
                    DoImportLEP(sPath, iNumLines, FieldsToImport, OperationMode, SubscribeIfExists)
                ElseIf sPath.ToLower.EndsWith(".lvp") Then
                    DoImportLVP(sPath, iNumLines, FieldsToImport, OperationMode, SubscribeIfExists)
                End If
        End Select

        Me.BeginInvoke(Sub()
                           lblStatus.Text = Translations.GetText("Completed", -1)
                           btnPrev.Enabled = True
                           btnNext.Enabled = True
                           tmrInterface.Enabled = True
                       End Sub)
    End Sub

    ''' <summary>
    ''' Imports every contact of a project file. The mapped properties are copied by reflection into
    ''' an EmailListItem, which is then passed to GetData2 over one SQLite connection.
    ''' </summary>
    Private Sub DoImportLEP(sFile As String, ByVal NumLines As Integer, FieldsToImport As Dictionary(Of Integer, Integer), OperationMode As Integer, SubscribeIfExists As Boolean)
        Dim itemCount As Integer = 0

        Dim nItemsImported As Integer = 0
        Dim nItemsSubscribed As Integer = 0
        Dim nItemsUnSubscribed As Integer = 0
        Dim nItemsDeleted As Integer = 0
        Dim uiUpdateCount As Integer = 0

        ' One connection is opened for the whole run and closed at the end.
        Dim sqlConnection1 As New SQLiteConnection
        sqlConnection1.ConnectionString = Settings1.dbString   'SQLiteDbConnection 
        sqlConnection1.Open()

        Dim DBTrans As Object = Nothing

        Dim p_project = New ProjectClass()
        ' The project file is read again here rather than reusing the copy sampled for the field
        ' list.
        UniversalGetObjectFromXML_AndRead(sFile, p_project, Log)

        If Not p_project Is Nothing Then
            If Not p_project.Contacts Is Nothing Then
                ' Without the field list there is no way to turn mapped positions back into
                ' property names, so nothing is imported.
                If Not LEPLVPFields Is Nothing Then
                    ' NumLines is replaced by the real contact count, so the passed value only
                    ' matters when nothing is read.
                    NumLines = p_project.Contacts.Count
                    Me.Invoke(Sub()
                                  ProgressBar1.Maximum = NumLines
                              End Sub)

                    For Each oContact In p_project.Contacts
                        Try
                            ' Stats refresh when the counter is 0, and the counter wraps after
                            ' passing UpdateInterface. With UpdateInterface = 50 the refreshes
                            ' come at contacts 0, 51, 102 and so on.
                            If uiUpdateCount = 0 Then UpdateStats(itemCount, NumLines, nItemsImported, nItemsDeleted, nItemsSubscribed, nItemsUnSubscribed)
                            uiUpdateCount = uiUpdateCount + 1
                            If uiUpdateCount > UpdateInterface Then uiUpdateCount = 0

                            ' A new item for each contact, so values never carry over from the
                            ' previous contact.
                            Dim el As New EmailListClass.EmailListItem
                            For Each kvp In FieldsToImport
                                'Key: DB field, Value: Real field
                                Dim SrcField As String = LEPLVPFields(kvp.Value)
                                Dim myType As Type = oContact.GetType

                                Select Case kvp.Key
                                    Case 0
                                        ' A name that is not a property of the contact makes
                                        ' GetProperty return Nothing and this call throw. The
                                        ' Catch below logs it and the contact is skipped.
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Email = myType.GetProperty(SrcField).GetValue(oContact).ToString

                                            ' An invalid or missing email skips the whole contact,
                                            ' including any fields already filled in for it.
                                            If Not IsValidEmail(el.Email) Then
                                                GoTo NextRow
                                            End If
                                        Else
                                            GoTo NextRow
                                        End If
                                    ' Other fields that are Nothing are left unset rather than
                                    ' failing the row; only the email is required.
                                    Case 1
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Name = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 2
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Surname = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 3
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Company = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 4
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Telephone = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 5
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Fax = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 6
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Website = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 7
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Address = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 8
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Zip = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 9
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.City = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 10
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.State = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 11
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Country = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 12
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Job = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 13
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Description = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If

                                    Case 14
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.Age = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 15
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.UserField1 = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 16
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.UserField2 = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 17
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.UserField3 = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 18
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.UserField4 = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                    Case 19
                                        If Not myType.GetProperty(SrcField).GetValue(oContact) Is Nothing Then
                                            el.UserField5 = myType.GetProperty(SrcField).GetValue(oContact).ToString
                                        End If
                                End Select
                            Next

                            ' OperationMode 0 adds (False) and every other mode removes (True).
                            GetData2(OperationMode <> 0, el, SubscribeIfExists, nItemsSubscribed, nItemsUnSubscribed, nItemsImported, nItemsDeleted, DBTrans, sqlConnection1)

' Both GoTo jumps and a normal finish land here, so skipped rows still reach the counter below.
NextRow:
                        Catch ex As Exception
                            ' An error affects only the current contact; the loop goes on with the
                            ' next one.
                            Console.WriteLine(ex)
                            Log.Write(ex)
                        End Try
                        ' Counts every contact whether it was imported, skipped or failed, so
                        ' progress reaches NumLines.
                        itemCount = itemCount + 1
                    Next
                End If
            End If
        End If

        ' Closed only after the loop; an error outside the per-contact Try would skip this.
        sqlConnection1.Close()
        sqlConnection1 = Nothing

        ' A final refresh so the totals include the last contacts handled since the previous
        ' interval update.
        UpdateStats(itemCount, NumLines, nItemsImported, nItemsDeleted, nItemsSubscribed, nItemsUnSubscribed)
    End Sub

#End Region

End Class
