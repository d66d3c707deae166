' Imports e-mail addresses into the current e-mail list, either from a delimited text file read
' with TextFieldParser or from a project file loaded into a ValidatorDataClass, and provides
' browse buttons for choosing TXT, Excel and project files. Each import opens one SQLite
' connection, builds an EmailListClass.EmailListItem per record from the FieldsToImport mapping,
' and hands it to GetData2, which adds or removes it against CurrentEmailListID. The mapping's key
' is the target field code (0 = email through 19 = userfield5), and its value is the source column
' index or an index into LEPLVPFields. Progress and counters reach the form through Invoke and
' BeginInvoke, so the import loops can run off the UI thread.
Imports Telerik.WinControls.UI

Imports System.IO
Imports System.Data.SQLite

Imports common
Imports c_common
Imports _Settings

Partial Public Class FrmImport
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Step identifiers, one per source kind plus Welcome, Linking and Status; members take integer
    ''' values from their order, so inserting one shifts the values of those after it.
    ''' </summary>
    Private Enum ImportStepEnum
        Welcome
        ImportFromFile
        ImportFromURL
        ImportFromClipboard
        Linking
        Status
        ImportFromTXT
        ImportFromXLS
        ImportFromLEPLVP
    End Enum

    ''' <summary>
    ''' Loads sFile into a ValidatorDataClass and imports each of its items, reading each mapped
    ''' field by the property name that LEPLVPFields gives for the mapping's value. Nothing is
    ''' imported unless the load leaves Items set and LEPLVPFields is non-null.
    ''' </summary>
    Private Sub DoImportLVP(sFile As String, NumLines As Integer, FieldsToImport As Dictionary(Of Integer, Integer), OperationMode As Integer, SubscribeIfExists As Boolean)
        Dim CounterLine As Integer = 0
        Dim CounterAdded As Integer = 0
        Dim CounterRemoved As Integer = 0
        Dim CounterSubscribed As Integer = 0
        Dim CounterSkipped As Integer = 0

        Dim CounterTransactions As Integer = 0

        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = Settings1.dbString
        Conn.Open()
        Dim Trans As SQLiteTransaction = Nothing

        Dim Validator As New ValidatorDataClass

        ' Fills Validator from the file; a failed load is expected to leave Items as Nothing,
        ' which the next check turns into an empty import.
        UniversalGetObjectFromXML_AndRead(sFile, Validator, Log)

        If Validator IsNot Nothing AndAlso Validator.Items IsNot Nothing AndAlso LEPLVPFields IsNot Nothing Then
            ' The caller's NumLines is replaced by the real item count, so the progress bar's
            ' maximum matches the loop.
            NumLines = Validator.Items.Count
            Invoke(Sub()
                       ProgressBar1.Maximum = NumLines
                   End Sub)
            For Each Z As ValidatorDataClass.ValidatorDataClassItem In Validator.Items
                Try
                    ' Stats are pushed on the first item and then once every 101 items: the
                    ' counter runs 0..100, reaches 101 on item 101 and resets to 0, so item 102
                    ' triggers the next update.
                    If CounterTransactions = 0 Then
                        UpdateStats(CounterLine, NumLines, CounterAdded, CounterRemoved, CounterSubscribed, CounterSkipped)
                    End If

                    CounterTransactions = CounterTransactions + 1
                    If CounterTransactions > 100 Then CounterTransactions = 0


                    Dim NI As New EmailListClass.EmailListItem

                    For Each iField As KeyValuePair(Of Integer, Integer) In FieldsToImport
                        ' iField.Value picks the source property name and iField.Key picks the
                        ' EmailListItem field it is copied into.
                        Dim sPropName As String = LEPLVPFields(iField.Value)

                        Select Case iField.Key
                            Case 0 'email
                                ' A missing or invalid email skips the whole item through
                                ' NextItem, so it is neither added nor counted as skipped, only as
                                ' a processed line. Fields copied earlier in the dictionary's
                                ' order are simply discarded with NI.
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then
                                    NI.Email = Z.GetPropertyValue(sPropName)
                                    If IsValidEmail(NI.Email) Then Exit Select
                                End If
                                GoTo NextItem
                            Case 1 'name
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Name = Z.GetPropertyValue(sPropName)
                            Case 2 'surname
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Surname = Z.GetPropertyValue(sPropName)
                            Case 3 'company
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Company = Z.GetPropertyValue(sPropName)
                            Case 4 'telephone
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Telephone = Z.GetPropertyValue(sPropName)
                            Case 5 'fax
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Fax = Z.GetPropertyValue(sPropName)
                            Case 6 'website
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Website = Z.GetPropertyValue(sPropName)
                            Case 7 'address
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Address = Z.GetPropertyValue(sPropName)
                            Case 8 'zip
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Zip = Z.GetPropertyValue(sPropName)
                            Case 9 'city
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.City = Z.GetPropertyValue(sPropName)
                            Case 10 'state
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.State = Z.GetPropertyValue(sPropName)
                            Case 11 'country
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Country = Z.GetPropertyValue(sPropName)
                            Case 12 'job
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Job = Z.GetPropertyValue(sPropName)
                            Case 13 'notes
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Description = Z.GetPropertyValue(sPropName)
                            Case 14 'age
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.Age = Z.GetPropertyValue(sPropName)
                            Case 15 'userfield1
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.UserField1 = Z.GetPropertyValue(sPropName)
                            Case 16 'userfield2
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.UserField2 = Z.GetPropertyValue(sPropName)
                            Case 17 'userfield3
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.UserField3 = Z.GetPropertyValue(sPropName)
                            Case 18 'userfield4
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.UserField4 = Z.GetPropertyValue(sPropName)
                            Case 19 'userfield5
                                If Z.GetPropertyValue(sPropName) IsNot Nothing Then NI.UserField5 = Z.GetPropertyValue(sPropName)
                        End Select
                    Next

                    ' OperationMode 0 means add and any other value means remove; GetData2 updates
                    ' the counters through its ByRef parameters.
                    GetData2(OperationMode <> 0, NI, SubscribeIfExists, CounterSubscribed, CounterSkipped, CounterAdded, CounterRemoved, Trans, Conn)

NextItem:
                    CounterLine = CounterLine + 1
                Catch ex As Exception
                    System.Console.WriteLine(ex)
                    Log.Write(ex)
                End Try
            Next

            ' A final update after the loop shows the exact totals, since the periodic updates in
            ' the loop lag by up to 100 items.
            UpdateStats(CounterLine, NumLines, CounterAdded, CounterRemoved, CounterSubscribed, CounterSkipped)
        End If
        ' The connection is closed whether or not the file loaded.
        Conn.Close()
        Conn = Nothing
    End Sub

    ''' <summary>
    ''' Counts the file's lines from an in-memory copy to size the progress bar, then parses the
    ''' file again from disk in GetData with field mapping on (ImportFromText False). The passed
    ''' NumLines is replaced by this count.
    ''' </summary>
    Private Sub DoImportCSV(sFile As String, NumLines As Integer, Delim As String, FieldsToImport As Dictionary(Of Integer, Integer), SkipFirstLine As Boolean, OperationMode As Integer, SubscribeIfExists As Boolean)
        Dim msStream = New MemoryStream(File.ReadAllBytes(sFile))
        NumLines = msStream.CountLines()

        Invoke(Sub()
                   ProgressBar1.Maximum = NumLines
               End Sub)

        Dim sParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(sFile)
        GetData(sParser, Delim, FieldsToImport, NumLines, SkipFirstLine, OperationMode, SubscribeIfExists, False)
    End Sub

    ''' <summary>
    ''' Posts a snapshot of the counters to the form with BeginInvoke, so the import thread does not
    ''' wait for the UI to repaint. Any exception raised while setting the controls is swallowed, so
    ''' a display failure never stops an import.
    ''' </summary>
    Private Sub UpdateStats(CurrentLine As Integer, TotalLines As Integer, Added As Integer, Removed As Integer, Subscribed As Integer, Skipped As Integer)
        BeginInvoke(Sub()
                        Try
                            ProgressBar1.Text = CurrentLine & " / " & TotalLines
                            ' Value1 is the RadProgressBar's main progress value; it must stay
                            ' within the Maximum set before the import starts.
                            ProgressBar1.Value1 = CurrentLine

                            lblAdded.Text = Added
                            lblRemoved.Text = Removed
                            lblSkipped.Text = Skipped
                            lblSubscribed.Text = Subscribed
                        Catch

                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' Reads every record from sParser and imports it over one connection. In text mode it extracts
    ''' all addresses found in a line's first field; otherwise it maps columns to fields by
    ''' FieldsToImport. The parser and connection are closed here, so the caller must not reuse
    ''' sParser afterwards.
    ''' </summary>
    Private Sub GetData(ByRef sParser As Microsoft.VisualBasic.FileIO.TextFieldParser, Delim As String, FieldsToImport As Dictionary(Of Integer, Integer), NumLines As Integer, SkipFirstLine As Boolean, OperationMode As Integer, SubscribeIfExists As Boolean, ImportFromText As Boolean)
        Dim CounterLine As Integer = 0
        Dim CounterAdded As Integer = 0
        Dim CounterRemoved As Integer = 0
        Dim CounterSubscribed As Integer = 0
        Dim CounterSkipped As Integer = 0

        Dim CounterTransactions As Integer = 0
        Dim ActualLine As Integer = 0

        ' Quoted fields let a delimiter inside double quotes stay part of the value, e.g. "Smith,
        ' J" stays one field when the delimiter is a comma.
        sParser.HasFieldsEnclosedInQuotes = True
        ' With no delimiter given, a multi-character delimiter is set instead, so a line that
        ' lacks that text comes back as a single field holding the whole line, which text mode
        ' then reads as parts(0).
        If Delim = "" Then Delim = "<fakedelim>"
        sParser.SetDelimiters(Delim)

        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = Settings1.dbString
        Conn.Open()
        Dim Trans As SQLiteTransaction = Nothing

        Try
            Dim CC As Integer = 0
            While sParser.EndOfData = False
                CC = CC + 1
                If CC > 1000 Then CC = 0

                Try
                    ' Same throttling as the project import: an update on the first record and
                    ' then every 101 records.
                    If CounterTransactions = 0 Then
                        UpdateStats(CounterLine, NumLines, CounterAdded, CounterRemoved, CounterSubscribed, CounterSkipped)
                    End If

                    CounterTransactions = CounterTransactions + 1
                    If CounterTransactions > 100 Then CounterTransactions = 0

                    Dim parts() As String
                    parts = sParser.ReadFields()

                    ActualLine = ActualLine + 1
                    ' ActualLine counts records read, including the first. When SkipFirstLine is
                    ' set, a header record is dropped but still counted in CounterLine.
                    If ActualLine = 1 AndAlso SkipFirstLine Then GoTo NextLine

                    If parts IsNot Nothing AndAlso parts.Count > 0 Then
                        Dim NI As New EmailListClass.EmailListItem
                        ' Text mode ignores FieldsToImport. Every address found in the line's
                        ' first field that passes IsValidEmail is imported on its own, with only
                        ' Email set.
                        If ImportFromText Then

                            Dim Emails As New List(Of String)
                            Dim sLine As String = ""

                            Try
                                sLine = parts(0)
                            Catch ex As Exception

                            End Try

                            GetEmailsFromPlainText(Emails, sLine, False)

                            If Emails IsNot Nothing Then
                                For Each sEmail As String In Emails
                                    If IsValidEmail(sEmail) Then
                                        GetData2(OperationMode <> 0, New EmailListClass.EmailListItem With {.Email = sEmail}, SubscribeIfExists, CounterSubscribed, CounterSkipped, CounterAdded, CounterRemoved, Trans, Conn)
                                    End If
                                Next
                            End If
                        Else
                            For Each iField As KeyValuePair(Of Integer, Integer) In FieldsToImport
                                ' iField.Value is the zero-based column index, so a mapping beyond
                                ' the record's last column throws. The inner Catch then counts the
                                ' record as skipped.
                                Dim sField As String = parts(iField.Value)

                                ' Strips one pair of surrounding double quotes, e.g. "abc" with
                                ' its quotes becomes abc. A lone quote character matches both
                                ' tests and ends up empty.
                                If sField.StartsWith("""") AndAlso sField.EndsWith("""") Then
                                    sField = Mid(sField, 2)
                                    If Len(sField) > 0 Then sField = Mid(sField, 1, Len(sField) - 1)
                                End If

                                Select Case iField.Key
                                    Case 0 'email
                                        If parts.Count >= iField.Value Then
                                            If sField.StartsWith("<") AndAlso sField.EndsWith(">") Then
                                                sField = Mid(sField, 2)
                                                If Len(sField) > 0 Then sField = Mid(sField, 1, Len(sField) - 1)
                                            End If

                                            NI.Email = sField
                                            ' An invalid address drops the record without counting
                                            ' it as skipped, though CounterLine still advances at
                                            ' NextLine.
                                            If Not IsValidEmail(NI.Email) Then GoTo NextLine
                                        End If
                                    Case 1 'name
                                        If parts.Count >= iField.Value Then NI.Name = sField
                                    Case 2 'surname
                                        If parts.Count >= iField.Value Then NI.Surname = sField
                                    Case 3 'company
                                        If parts.Count >= iField.Value Then NI.Company = sField
                                    Case 4 'telephone
                                        If parts.Count >= iField.Value Then NI.Telephone = sField
                                    Case 5 'fax
                                        If parts.Count >= iField.Value Then NI.Fax = sField
                                    Case 6 'website
                                        If parts.Count >= iField.Value Then NI.Website = sField
                                    Case 7 'address
                                        If parts.Count >= iField.Value Then NI.Address = sField
                                    Case 8 'zip
                                        If parts.Count >= iField.Value Then NI.Zip = sField
                                    Case 9 'city
                                        If parts.Count >= iField.Value Then NI.City = sField
                                    Case 10 'state
                                        If parts.Count >= iField.Value Then NI.State = sField
                                    Case 11 'country
                                        If parts.Count >= iField.Value Then NI.Country = sField
                                    Case 12 'job
                                        If parts.Count >= iField.Value Then NI.Job = sField
                                    Case 13 'notes
                                        If parts.Count >= iField.Value Then NI.Description = sField
                                    Case 14 'age
                                        If parts.Count >= iField.Value Then NI.Age = sField
                                    Case 15 'userfield1
                                        If parts.Count >= iField.Value Then NI.UserField1 = sField
                                    Case 16 'userfield2
                                        If parts.Count >= iField.Value Then NI.UserField2 = sField
                                    Case 17 'userfield3
                                        If parts.Count >= iField.Value Then NI.UserField3 = sField
                                    Case 18 'userfield4
                                        If parts.Count >= iField.Value Then NI.UserField4 = sField
                                    Case 19 'userfield5
                                        If parts.Count >= iField.Value Then NI.UserField5 = sField
                                End Select
                            Next

                            GetData2(OperationMode <> 0, NI, SubscribeIfExists, CounterSubscribed, CounterSkipped, CounterAdded, CounterRemoved, Trans, Conn)
                        End If
                    End If

NextLine:
                    CounterLine = CounterLine + 1
                Catch ex As Exception
                    Log.Write(ex)
                    CounterSkipped = CounterSkipped + 1
                End Try
            End While
        Catch ex As Exception
            Log.Write(ex)
        End Try

        Conn.Close()
        Conn = Nothing
        sParser.Close()


        ' The last update reports the final totals, which the throttled updates may not have
        ' shown.
        UpdateStats(CounterLine, NumLines, CounterAdded, CounterRemoved, CounterSubscribed, CounterSkipped)
    End Sub

    ''' <summary>
    ''' OperationMode False adds NI.Email to CurrentEmailListID and True removes it. The four
    ''' counters are ByRef, so the caller's running totals change in place.
    ''' </summary>
    Private Function GetData2(OperationMode As Boolean, NI As EmailListClass.EmailListItem, SubscribeIfExists As Boolean, ByRef CounterSubscribed As Integer, ByRef CounterSkipped As Integer, ByRef CounterAdded As Integer, ByRef CounterRemoved As Integer, Trans As SQLiteTransaction, Conn As SQLiteConnection)
        Select Case OperationMode
            'Add
            Case False
                Dim CheckEmailExists As Integer = -1
                CheckEmailExists = GetEmailID(CurrentEmailListID, NI.Email, Trans, Conn)
                ' GetEmailID returning a positive id means the address is already in the list. It
                ' is then either re-subscribed or skipped, and never inserted twice.
                If CheckEmailExists > 0 Then
                    If SubscribeIfExists Then
                        SetEmailSubscribeSub(CheckEmailExists, True, Trans, Conn)
                        CounterSubscribed = CounterSubscribed + 1
                    Else
                        CounterSkipped = CounterSkipped + 1
                    End If
                Else
                    ' A new address is stamped as subscribed and active now and counts as both
                    ' added and subscribed, so after a run Subscribed is always at least Added.
                    NI.SubscribeDate = Now
                    NI.IsSubscribed = True
                    NI.IsActive = True

                    CounterAdded = CounterAdded + 1
                    CounterSubscribed = CounterSubscribed + 1

                    AddEmailsToListSub(CurrentEmailListID, NI, Trans, Conn)
                End If


            Case True 'remove
                ' CounterRemoved grows by the count RemoveEmailsFromListSub returns, so an address
                ' not in the list adds 0.
                CounterRemoved = CounterRemoved + RemoveEmailsFromListSub(CurrentEmailListID, NI.Email, Trans, Conn)
        End Select
    End Function

    ''' <summary>
    ''' Puts the chosen TXT path into txtTXTfile. Cancelling leaves the box unchanged, and Using
    ''' disposes the dialog either way.
    ''' </summary>
    Private Sub btntxtfileBrowse_Click_1(sender As Object, e As EventArgs) Handles btnTXTfileBrowse.Click
        Using OFD As New OpenFileDialog With {
            .CheckFileExists = True,
            .CheckPathExists = True,
            .Filter = "TXT files (*.txt)|*.txt|All files (*.*)|*.*",
            .RestoreDirectory = True,
            .ShowReadOnly = True}

            If OFD.ShowDialog() = DialogResult.OK Then
                txtTXTfile.Text = OFD.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Puts the chosen Excel path into txtXLSfile; the filter offers .xls and .xlsx together, plus
    ''' all files.
    ''' </summary>
    Private Sub btnXLSFile_Click(sender As Object, e As EventArgs) Handles btnXLSFile.Click
        Using OFD As New OpenFileDialog With {
            .CheckFileExists = True,
            .CheckPathExists = True,
            .Filter = "Excel files (*.xls, *.xlsx)|*.xls;*.xlsx|All files (*.*)|*.*",
            .RestoreDirectory = True,
            .ShowReadOnly = True}

            If OFD.ShowDialog() = DialogResult.OK Then
                txtXLSfile.Text = OFD.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Puts the chosen project file path, .lep or .lvp, into txtLEP_LVP_File; cancelling leaves the
    ''' previous path in place.
    ''' </summary>
    Private Sub btnBrowse_LEP_LVP_File_Click(sender As Object, e As EventArgs) Handles btnBrowse_LEP_LVP_File.Click
        Using OFD As New OpenFileDialog With {
            .CheckFileExists = True,
            .CheckPathExists = True,
            .Filter = "ZalveNo Project files (*.lep;*.lvp)|*.lep;*.lvp|All files (*.*)|*.*",
            .RestoreDirectory = True,
            .ShowReadOnly = True}

            If OFD.ShowDialog() = DialogResult.OK Then
                txtLEP_LVP_File.Text = OFD.FileName
            End If
        End Using
    End Sub


End Class
