' Provides bulk removal of verification rows, project save and load, and export for the main form.
' The removal handlers collect distinct keys from the grid's selected rows: the status, the
' domain, or the text before "@". They strip matching items from ValidatorData and
' ValidatorData_Previous, then refresh the grid and stats. Save and open run on background threads
' while a FrmProcessing wait window is shown, and the workers marshal window closing, messages and
' refreshes back through BeginInvoke. Export checks the licences on this PC, then lets FrmSaveFile
' pick columns, statuses and a target: CSV, Excel, clipboard or text file.
Imports System.IO
Imports System.Web
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports System.Text
Imports System.Threading
Imports Telerik.WinControls.UI
Imports System.Runtime.Serialization
Imports System.Xml
Imports Telerik.WinControls
Imports common
Imports c_common
Imports Telerik.WinControls.Enumerations

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Removes every item whose Status equals that of any selected row; one handler serves the main
    ''' menu, the second menu and the context menu.
    ''' </summary>
    Private Sub menuRemoveWithStatuses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRemoveWithStatuses.Click, m_RemoveWithStatutes.Click, m_context_RemoveWithStatutes.Click

        If LW1.SelectedRows Is Nothing Then Exit Sub
        Dim list As New List(Of Integer)

        For Each item In LW1.SelectedRows
            ' Val reads the leading number of Status, so each selected row contributes an integer
            ' key that the RemoveAll below compares against.
            Dim intStatusData As Integer = Val(CType(item.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Status)
            ' Keys are kept distinct, so a status shared by many selected rows costs only one
            ' RemoveAll pass per data set.
            If Not list.Contains(intStatusData) Then
                list.Add(intStatusData)
            End If
        Next

        ' Removal starts only after every key is collected, so the keys reflect the selection as
        ' it was when the command ran.
        For Each k In list

            ValidatorData.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Status = k)

            ' The previous data set is optional; when it exists it gets the same filter, so both
            ' sets lose the same rows.
            If ValidatorData_Previous IsNot Nothing Then
                ValidatorData_Previous.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Status = k)
            End If

        Next

        ' The grid and stats are refreshed once after all keys are processed, not once per key.
        RefreshVerifierData()
        RefreshVerifierDataStats()
    End Sub

    ''' <summary>
    ''' Removes every item whose email domain matches the domain of any selected row.
    ''' </summary>
    Private Sub menuRemoveWithDomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRemoveWithDomain.Click, m_RemoveWithDomain.Click, m_context_RemoveWithDomain.Click
        If LW1.SelectedRows Is Nothing Then Exit Sub

        Dim list As New List(Of String)
        For Each item In LW1.SelectedRows
            Dim email As String = CType(item.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Email
            ' Rows without "@" contribute no domain and are skipped.
            If email.Contains("@") Then
                Dim domain As String = email.Split("@"c)(1).ToString.ToLower
                If Not list.Contains(domain) Then
                    list.Add(domain)
                End If
            End If
        Next

        For Each k In list

            ValidatorData.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Email.ToLower.EndsWith("@" & k))

            If ValidatorData_Previous IsNot Nothing Then
                ValidatorData_Previous.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Email.ToLower.EndsWith("@" & k))
            End If

        Next

        RefreshVerifierData()
        RefreshVerifierDataStats()
    End Sub

    ''' <summary>
    ''' Removes every item whose local part, the text before "@", matches that of any selected row.
    ''' </summary>
    Private Sub menuRemoveWithAlias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRemoveWithAlias.Click, m_RemoveWithAlias.Click, m_context_RemoveWithAlias.Click
        If LW1.SelectedRows Is Nothing Then Exit Sub

        Dim list As New List(Of String)
        For Each item In LW1.SelectedRows
            Dim email As String = CType(item.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Email
            If email.Contains("@") Then
                Dim domain As String = email.Split("@"c)(0).ToString.ToLower
                If Not list.Contains(domain) Then
                    list.Add(domain)
                End If
            End If
        Next

        For Each k In list

            ValidatorData.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Email.ToLower.StartsWith(k & "@"))

            If ValidatorData_Previous IsNot Nothing Then
                ValidatorData_Previous.Items.RemoveAll(Function(m As ValidatorDataClass.ValidatorDataClassItem) m.Email.ToLower.StartsWith(k & "@"))
            End If

        Next

        RefreshVerifierData()
        RefreshVerifierDataStats()

    End Sub

    Private Sub menuSaveProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveProject.Click
        ResetFilter()

        Using SaveFileDialog1 = New SaveFileDialog
            SaveFileDialog1.Filter = "ZalveNo Verifier Project files (*.lvp)|*.lvp"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' The path is stored as the last project file before the worker starts, so it is
                ' recorded even if the save later fails.
                _Settings.Settings1.LastProjectFile = SaveFileDialog1.FileName

                ' The wait window is created on the UI thread; the worker closes it through
                ' BeginInvoke on both success and failure.
                frmWaitInstance = New FrmProcessing
                frmWaitInstance.Show()

                Dim t As New Thread(AddressOf SaveProjectSub_NEW)
                t.IsBackground = True
                ' The file name is wrapped in an Object array because the worker takes Object(),
                ' and Thread passes this argument through as obj.
                t.Start(New Object() {SaveFileDialog1.FileName})
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Serialises ValidatorData as DataContract XML into the chosen file; this is the format
    ''' OpenProjectSub_NEW reads.
    ''' </summary>
    Private Sub SaveProjectSub_NEW(ByVal obj As Object())
        Dim FileName As String = obj(0)

        Try
            ' The old file is removed first because File.OpenWrite does not truncate, so shorter
            ' XML written over a longer file would leave stale trailing bytes. A delete failure is
            ' only reported, and saving proceeds.
            If File.Exists(FileName) Then
                File.Delete(FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Try
            If ValidatorData IsNot Nothing Then

                ' Holding the lock on ValidatorData keeps other code that locks the same object
                ' out while it is being written.
                SyncLock ValidatorData

                    Using stream = File.OpenWrite(FileName)
                        ' The serializer is built from the runtime type of ValidatorData, the same
                        ' type the loader passes when reading back.
                        Dim s As DataContractSerializer = New DataContractSerializer(ValidatorData.GetType)
                        s.WriteObject(stream, ValidatorData)
                    End Using

                End SyncLock

            End If

        Catch ex As Exception
            Log.Write(ex)
            Task.Run(Sub()
                     End Sub)
            ' On failure the wait window is closed and the error shown on the UI thread; Exit Sub
            ' skips the success message.
            Me.BeginInvoke(Sub()
                               frmWaitInstance.Close()
                               frmWaitInstance.Dispose()
                               MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                           End Sub)
            Exit Sub
        End Try

        ' The two BeginInvoke calls run in the order queued, so the wait window closes before the
        ' "ProjectSaved" message appears.
        Me.BeginInvoke(Sub()
                           frmWaitInstance.Close()
                           frmWaitInstance.Dispose()
                       End Sub)

        Me.BeginInvoke(Sub() MsgBox(Translations.GetText("ProjectSaved", -1), MsgBoxStyle.Information))
    End Sub

    ''' <summary>
    ''' Writes one text record per item as name&lt;%=&gt;%&gt;value pairs joined by &lt;%,%&gt; and
    ''' terminated by &lt;%end%&gt; plus a newline, the layout OpenProjectSub_OLD parses.
    ''' </summary>
    Private Sub SaveProjectSub_OLD(ByVal obj As Object())


        Try

            Dim FileName As String = obj(0)

            Dim total_Items As Integer = 0
            Dim debug_counter As Integer = 0

            Try
                If File.Exists(FileName) Then
                    File.Delete(FileName)
                End If
            Catch ex As Exception
            End Try

            If ValidatorData IsNot Nothing Then

                ' The property names come from the first item and are applied to every item.
                Dim PropertyNames As List(Of String) = ValidatorData.Items(0).GetPropertyNames
                Dim max_items As Integer = ValidatorData.Items.Count

                For Each item In ValidatorData.Items

                    total_Items += 1
                    debug_counter += 1

                    ' total_Items resets after passing 1000 while debug_counter keeps counting.
                    ' With 5000 items the first report comes at item 1001: 100100 / 5000 = 20.02,
                    ' stored as 20.
                    If total_Items > 1000 Then
                        Dim percentage As Integer
                        Try
                            percentage = (debug_counter * 100) / max_items
                        Catch ex As Exception
                        End Try

                        total_Items = 0
                        Me.BeginInvoke(Sub() frmWaitInstance.DebugData(percentage))
                    End If

                    Dim text_to_save As String = ""
                    Dim counter As Integer = 0

                    For Each k In PropertyNames
                        counter += 1
                        If counter = PropertyNames.Count Then
                            text_to_save &= k & "<%=>%>" & item.GetPropertyValue(k)
                        Else
                            text_to_save &= k & "<%=>%>" & item.GetPropertyValue(k) & "<%,%>"
                        End If
                    Next
                    File.AppendAllText(FileName, text_to_save & "<%end%>" & vbNewLine)
                Next

            End If

        Catch ex As Exception
            Me.BeginInvoke(Sub()
                           End Sub)
        End Try

        Me.BeginInvoke(Sub()
                           frmWaitInstance.Close()
                           frmWaitInstance.Dispose()
                       End Sub)

        Me.BeginInvoke(Sub() MsgBox(Translations.GetText("ProjectSaved", -1), MsgBoxStyle.Information))
    End Sub

    ''' <summary>
    ''' Both filter entries match *.lvp, so the type the user picks in the dialog, not the file
    ''' name, decides which parser runs.
    ''' </summary>
    Private Sub menuOpenProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOpenProject.Click
        ResetFilter()

        Dim b As New OpenFileDialog
        b.CheckFileExists = True
        b.CheckPathExists = True
        b.Filter = "ZalveNo Verifier Project files (*.lvp)|*.lvp|ZalveNo Verifier Project files v.1.0 (OLD) (*.lvp)|*.lvp"
        b.RestoreDirectory = True
        b.ShowReadOnly = True
        Using OpenFileDialog1 = b
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    If File.Exists(OpenFileDialog1.FileName) Then
                        _Settings.Settings1.LastProjectFile = OpenFileDialog1.FileName
                        ' Existing data is cleared before a worker starts, so the new project does
                        ' not mix with rows already loaded.
                        ClearVerifierData()

                        frmWaitInstance = New FrmProcessing
                        frmWaitInstance.Show()

                        ' FilterIndex is 1-based: 1 selects the XML loader, and any other value
                        ' selects the delimited text loader.
                        If OpenFileDialog1.FilterIndex = 1 Then 'new one
                            Dim t As New Thread(AddressOf OpenProjectSub_NEW)
                            t.IsBackground = True
                            t.Start(New Object() {OpenFileDialog1.FileName})
                        Else 'old one
                            Dim t As New Thread(AddressOf OpenProjectSub_OLD)
                            t.IsBackground = True
                            t.Start(New Object() {OpenFileDialog1.FileName})
                        End If

                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    _Settings.Settings1.LastProjectFile = ""
                End Try
            End If
        End Using


    End Sub


    ''' <summary>
    ''' Replaces ValidatorData with the object deserialised from a DataContract XML project file.
    ''' </summary>
    Private Sub OpenProjectSub_NEW(ByVal obj As Object())
        Dim FileName As String = obj(0)
        Try

            ' A fresh instance is created so its type can be passed to the serializer; the result
            ' of ReadObject then replaces it.
            ValidatorData = New ValidatorDataClass

            ' All reader quotas are raised to 2,000,000,000 so large projects with long strings,
            ' big arrays or deep nesting are not rejected by the default limits.
            Dim quotas = New XmlDictionaryReaderQuotas()
            quotas.MaxArrayLength = 2000000000
            quotas.MaxStringContentLength = 2000000000
            quotas.MaxDepth = 2000000000
            quotas.MaxBytesPerRead = 2000000000
            quotas.MaxNameTableCharCount = 2000000000

            Using stream = File.OpenRead(FileName)
                Using reader = XmlDictionaryReader.CreateTextReader(stream, quotas)
                    ' Passing True makes ReadObject check that the root element matches the data
                    ' contract, so a file of another format throws and is reported below.
                    ValidatorData = New DataContractSerializer(ValidatorData.GetType).ReadObject(reader, True)
                End Using
            End Using

        Catch ex As Exception
            Me.BeginInvoke(Sub()
                               MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                           End Sub)
        End Try

        ' The refresh is queued even after an error, so the grid shows whatever ValidatorData
        ' holds at that point.
        Me.BeginInvoke(Sub()
                           RefreshVerifierData()
                           RefreshVerifierDataStats()
                       End Sub)

        Me.BeginInvoke(Sub()
                           frmWaitInstance.Close()
                           frmWaitInstance.Dispose()
                       End Sub)

    End Sub

    ''' <summary>
    ''' Rebuilds ValidatorData item by item from the delimited text project format.
    ''' </summary>
    Private Sub OpenProjectSub_OLD(ByVal obj As Object())
        Dim FileName As String = obj(0)

        Try

            Dim total_lines As Integer = 0
            ' Reading the whole file once to count lines gives the divisor for progress; since
            ' each record ends with a newline, lines roughly equal records.
            total_lines = File.ReadLines(FileName).Count

            Dim total_Items As Integer = 0
            Dim debug_counter As Integer = 0

            Using reader = New StreamReader(FileName, System.Text.Encoding.UTF8)

                For Each item2 In reader.ReadUntil("<%end%>")
                    ' Leading CR and LF are trimmed because the newline written after each <%end%>
                    ' starts the following chunk.
                    Dim item = item2.TrimStart(ControlChars.Cr, ControlChars.Lf)

                    total_Items += 1
                    debug_counter += 1

                    ' Progress is reported once every 1001 records, with the percentage taken from
                    ' the running count over the line total.
                    If total_Items > 1000 Then
                        Dim percentage As Integer
                        Try
                            percentage = (debug_counter * 100) / total_lines
                        Catch ex As Exception
                        End Try
                        total_Items = 0


                        Me.BeginInvoke(Sub() frmWaitInstance.DebugData(percentage))
                    End If

                    ' Blank chunks, such as the one after the last record's newline, produce no
                    ' item.
                    If Trim(item) <> "" Then

                        ' Each chunk splits into fields on <%,%>, and each field into a name and
                        ' value on <%=>%>, which set the matching property of a new item.
                        Dim s As String() = Split(item, "<%,%>")
                        Dim itm As New ValidatorDataClass.ValidatorDataClassItem
                        For Each k In s
                            If k <> "" Then
                                Dim t() As String = Split(k, "<%=>%>")
                                itm.SetPropertyValue(t(0)) = t(1)
                            End If
                        Next
                        ValidatorData.Items.Add(itm)
                    End If

                Next

            End Using


        Catch ex As Exception
            Me.BeginInvoke(Sub()
                               MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                           End Sub)
        End Try

        Me.BeginInvoke(Sub()
                           RefreshVerifierData()
                           RefreshVerifierDataStats()
                       End Sub)

        Me.BeginInvoke(Sub()
                           frmWaitInstance.Close()
                           frmWaitInstance.Dispose()
                       End Sub)
    End Sub

    Private Sub menuSaveClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Exports the current data after a licence check, through the options chosen in FrmSaveFile.
    ''' </summary>
    Private Sub btnSave_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, menuExport.Click
        ' Nothing happens when there are no items, and the filter is not reset in that case.
        If ValidatorData Is Nothing OrElse ValidatorData.Items.Count = 0 Then
            Exit Sub
        End If
        ResetFilter()


        'chekiraj licencu
        Dim BasicOrBetter As Boolean = _Settings.Settings1.LicensesThisPC.Where(Function(m As AccountReplyClass.LicenseClass) m.Type = AccountReplyClass.LicenseTypeEnum.EmailVerifierSingleComputer OrElse m.Type = AccountReplyClass.LicenseTypeEnum.EmailVerifierSingleServer).Count <> 0
        If Not BasicOrBetter Then
            Using k As New MainForm

                k.ShowDialog(Me)
            End Using


        Else

            Using SaveFileDialog2 = New FrmSaveFile

                ' Column choices come from the first item's property names: ID is left out, Log
                ' starts unchecked, and all others start checked. Tag keeps the property name that
                ' the export receives.
                Dim props = ValidatorData.Items(0).GetPropertyNames
                SaveFileDialog2.listChecked.Items.Clear()
                For Each item In props
                    Dim PropertyName As String = item
                    Dim Checked As Boolean = True

                    Select Case item
                        Case "Email"
                            PropertyName = "Email"
                            Checked = True
                        Case "Status"
                            PropertyName = "Status"
                            Checked = True
                        Case "Log"
                            PropertyName = "Log"
                            Checked = False
                        Case "ID"
                            Continue For
                        Case Else
                            PropertyName = item
                            Checked = True
                    End Select

                    Dim listItem As New ListViewDataItem
                    listItem.Text = PropertyName
                    If Checked Then
                        listItem.CheckState = ToggleState.On
                    Else
                        listItem.CheckState = ToggleState.Off
                    End If
                    listItem.Tag = item
                    SaveFileDialog2.listChecked.Items.Add(listItem)

                Next


                If SaveFileDialog2.ShowDialog(Me) = DialogResult.OK Then
                    ' The status filter is built from the five checkboxes and passed to every
                    ' export mode; an unchecked box excludes that status.
                    Dim ExportFilter As List(Of VerifierEnum) = New List(Of VerifierEnum)

                    If SaveFileDialog2.chkUnknown.Checked Then
                        ExportFilter.Add(VerifierEnum.NotChecked)
                    End If
                    If SaveFileDialog2.chkValid.Checked Then
                        ExportFilter.Add(VerifierEnum.Valid)
                    End If
                    If SaveFileDialog2.chkInvalid.Checked Then
                        ExportFilter.Add(VerifierEnum.Invalid)
                    End If
                    If SaveFileDialog2.chkNotSure.Checked Then
                        ExportFilter.Add(VerifierEnum.NotSure)
                    End If
                    If SaveFileDialog2.chkTemp.Checked Then
                        ExportFilter.Add(VerifierEnum.Temp)
                    End If

                    ' FileMode 1 writes CSV, 2 writes Excel, 3 copies to the clipboard and 4
                    ' writes a text file.
                    Select Case SaveFileDialog2.FileMode
                        Case 1, 2

                            Dim SelectedCOlumns As List(Of String) = New List(Of String)
                            For Each item As ListViewDataItem In SaveFileDialog2.listChecked.Items
                                If item.CheckState = ToggleState.On Then
                                    SelectedCOlumns.Add(item.Tag)
                                End If
                            Next

                            Try
                                Dim DeletePath As String = SaveFileDialog2.txtFile.Text
                                ' The default extension is added before the existing-file check,
                                ' so the deleted path matches the path the export writes below.
                                If Path.GetExtension(DeletePath) = "" Then DeletePath = DeletePath & If(SaveFileDialog2.FileMode = 1, ".csv", ".xlsx")
                                If IO.File.Exists(DeletePath) Then
                                    IO.File.Delete(DeletePath)
                                End If
                            Catch ex As Exception
                            End Try

                            If SaveFileDialog2.FileMode = 1 Then
                                Dim CsvDelim As String
                                ' Delimiter choice index 0 is tab, 1 is comma and 2 is semicolon.
                                Select Case SaveFileDialog2.cmbDelim.SelectedIndex
                                    Case 0 : CsvDelim = vbTab
                                    Case 1 : CsvDelim = ","
                                    Case 2 : CsvDelim = ";"
                                End Select

                                frmWaitInstance = New FrmProcessing
                                frmWaitInstance.Show()
                                Dim FilePath As String = SaveFileDialog2.txtFile.Text
                                If Path.GetExtension(FilePath) = "" Then FilePath = FilePath & ".csv"

                                ' The export runs off the UI thread; afterwards the wait window is
                                ' closed and the field cleared to Nothing on the UI thread.
                                Task.Run(Sub()
                                             ExportCSV(FilePath, SelectedCOlumns, CsvDelim, ExportFilter)
                                             Me.BeginInvoke(Sub()
                                                                frmWaitInstance.Close()
                                                                frmWaitInstance.Dispose()
                                                                frmWaitInstance = Nothing
                                                            End Sub)
                                         End Sub)
                            End If

                            If SaveFileDialog2.FileMode = 2 Then

                                frmWaitInstance = New FrmProcessing
                                frmWaitInstance.Show()
                                Dim FilePath As String = SaveFileDialog2.txtFile.Text
                                If Path.GetExtension(FilePath) = "" Then FilePath = FilePath & ".xlsx"

                                Task.Run(Sub()
                                             ExportExcel(FilePath, SelectedCOlumns, ExportFilter)
                                             Me.BeginInvoke(Sub()
                                                                frmWaitInstance.Close()
                                                                frmWaitInstance.Dispose()
                                                                frmWaitInstance = Nothing
                                                            End Sub)
                                         End Sub)

                            End If

                        Case 3
                            Try
                                Dim all_contacts As String = ExportContacts(ExportFilter)
                                Clipboard.SetText(all_contacts)
                                ' The confirmation shows the size of the copied text, derived from
                                ' its character count through FormatFileSize.
                                MsgBox(Translations.GetText("EmailsCopiedToClipboard", -1) & vbNewLine & FormatFileSize(Len(all_contacts)), MsgBoxStyle.Information)
                            Catch ex As Exception
                                Log.Write(ex.Message)
                                Console.WriteLine(ex.Message)
                                MsgBox(ex.Message)
                            End Try

                        Case 4

                            Try
                                Dim FilePath As String = SaveFileDialog2.txtFile.Text
                                If Path.GetExtension(FilePath) = "" Then FilePath = FilePath & ".txt"

                                Try
                                    If IO.File.Exists(FilePath) Then
                                        IO.File.Delete(FilePath)
                                    End If
                                Catch ex As Exception
                                End Try

                                Dim all_contacts As String = ExportContacts(ExportFilter)
                                File.WriteAllText(FilePath, all_contacts)

                                ' Explorer is opened with the written file selected.
                                Process.Start("explorer.exe", "/select,""" & FilePath & """")
                            Catch ex As Exception
                                Log.Write(ex.Message)
                                Console.WriteLine(ex.Message)
                                MsgBox(ex.Message)

                            End Try


                    End Select


                    Try
                        ' Stats are sent with the total item count, not the filtered count, and
                        ' failures are ignored. For CSV and Excel this runs right after the export
                        ' task starts, not when it finishes.
                        SendStats(_Settings.Settings1.Login, _Settings.Settings1.Password, Log, StatsTypeEnum.EmailsVerifiedAndExported, ValidatorData.Items.Count, "")
                    Catch ex As Exception
                    End Try

                End If
            End Using

        End If
    End Sub
End Class
