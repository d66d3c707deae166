' Runs a step-by-step import wizard on a tabbed form. The user picks a data source and an
' operation on the welcome page, fills in the page for that source, maps columns to contact fields
' where needed, and then watches a status page while a background thread runs DoImport. The shared
' ImportStep value records the current page: btnNext_Click and btnPrev_Click change it and then
' call GoStep, which selects the matching tab and sets the source page's checkbox visibility.
' ImportMode keeps the chosen source after ImportStep moves past it, so LoadShowFields reads the
' right file, URL or workbook when it builds the column list for the linking page.
Imports System.IO
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI
Imports common
Imports common.DB
Imports LineShape = Telerik.WinControls.Primitives.LineShape
Imports System.Threading
Imports System.Web
Imports Telerik.WinControls
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FrmImport
    Inherits Telerik.WinControls.UI.RadForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets every caption through Translations.GetText, fills both delimiter lists and opens the
    ''' wizard on the welcome page.
    ''' </summary>
    Private Sub FrmImport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Scales the window by the display factor, so a factor of 1.5 turns 800x600 into 1200x900.
        ' If anything throws, the designer size is kept.
        Try : Me.Size = New Size(CInt(Me.Size.Width * GetScalingFactor(Me)), CInt(Me.Size.Height * GetScalingFactor(Me))) : Catch ex As Exception : End Try
        Me.Text = Translations.GetText("Import")
        btnPrev.Text = Translations.GetText("Back")
        btnNext.Text = Translations.GetText("Next")

        RadGroupBox1.Text = Translations.GetText("DataSource")
        radioFromFile.Text = Translations.GetText("ImportFromCSV")
        radioFromURL.Text = Translations.GetText("ImportFromCSVViaURL")
        radioFromXLS.Text = Translations.GetText("ImportFromXLSXLSXfile")
        radioFromClipboard.Text = Translations.GetText("ImportFromClipboard")
        radioFromTXT.Text = Translations.GetText("ImportFromTXTfile")

        RadGroupBox2.Text = Translations.GetText("DesiredOperation")
        radioAddEmails.Text = Translations.GetText("ImportOption1")
        radioRemoveEmails.Text = Translations.GetText("ImportOption2")
        radioUnsubscribe.Text = Translations.GetText("ImportOption3")

        btnFileBrowse.Text = Translations.GetText("Browse")
        RadLabel1.Text = Translations.GetText("File") & ":"
        RadLabel2.Text = Translations.GetText("Delim")

        chkFileFirstLineFields.Text = Translations.GetText("FirstRowContainsFields")
        chkFileSubscribeExists.Text = Translations.GetText("SubscribeRenewExisting")

        RadLabel4.Text = Translations.GetText("Delim")
        chkURLFirstLineFields.Text = Translations.GetText("FirstRowContainsFields")
        chkURLSubscribeExists.Text = Translations.GetText("SubscribeRenewExisting")

        chkClipboardSubscribeExists.Text = Translations.GetText("SubscribeRenewExisting")

        ' Linking-page labels get a "> " prefix in front of the translated field name.
        lblName.Text = "> " & Translations.GetText("FirstName")
        lblSurname.Text = "> " & Translations.GetText("Surname")
        lblCompany.Text = "> " & Translations.GetText("Company")
        lblPhone.Text = "> " & Translations.GetText("Phone")
        lblFax.Text = "> " & Translations.GetText("Fax")
        lblWebsite.Text = "> " & Translations.GetText("Website")
        lblAddress.Text = "> " & Translations.GetText("Address")
        lblZip.Text = "> " & Translations.GetText("Zip")
        lblCity.Text = "> " & Translations.GetText("City")
        lblState.Text = "> " & Translations.GetText("State")
        lblCountry.Text = "> " & Translations.GetText("Country")

        lblJob.Text = "> " & Translations.GetText("Job")
        lblDescription.Text = "> " & Translations.GetText("Description")
        lblAge.Text = "> " & Translations.GetText("Age")
        lblUserField1.Text = "> " & Translations.GetText("Field1")
        lblUserField2.Text = "> " & Translations.GetText("Field2")
        lblUserField3.Text = "> " & Translations.GetText("Field3")
        lblUserField4.Text = "> " & Translations.GetText("Field4")
        lblUserField5.Text = "> " & Translations.GetText("Field5")

        RadLabel22.Text = Translations.GetText("Status") & ":"
        RadLabel29.Text = Translations.GetText("Skipped")
        RadLabel30.Text = Translations.GetText("Subscribed2")
        RadLabel31.Text = Translations.GetText("Removed")
        RadLabel28.Text = Translations.GetText("Imported")

        RadLabel6.Text = Translations.GetText("File") & ":"
        btnTXTfileBrowse.Text = Translations.GetText("Browse")
        chkTXTFileSubscribeExists.Text = Translations.GetText("SubscribeRenewExisting")

        RadLabel7.Text = Translations.GetText("File") & ":"
        btnXLSFile.Text = Translations.GetText("Browse")
        chkXLSFirstLineFields.Text = Translations.GetText("FirstRowContainsFields")
        chkXLSSubscribeExists.Text = Translations.GetText("SubscribeRenewExisting")

        ' The item order must stay Tab, Comma, Semicolon, because LoadShowFields and the CSV
        ' browse handler map indexes 0, 1 and 2 to those delimiters. Index 2, semicolon, is the
        ' default.
        cmbFileTab.Items.Clear()
        cmbFileTab.Items.Add(Translations.GetText("Tab"))
        cmbFileTab.Items.Add(Translations.GetText("Comma"))
        cmbFileTab.Items.Add(Translations.GetText("Semicolon"))
        cmbFileTab.SelectedIndex = 2
        cmbURLTab.Items.Clear()
        cmbURLTab.Items.Add(Translations.GetText("Tab"))
        cmbURLTab.Items.Add(Translations.GetText("Comma"))
        cmbURLTab.Items.Add(Translations.GetText("Semicolon"))
        cmbURLTab.SelectedIndex = 2

        ImportStep = ImportStepEnum.Welcome

        ' Collapses the first element of the page view's visual tree. Pages are switched only by
        ' assigning SelectedPage in GoStep.
        TabsImport.ViewElement.Children.Item(0).Visibility = ElementVisibility.Collapsed
        TabsImport.SelectedPage = Me.WelcomeStep
    End Sub

    ''' <summary>
    ''' The theme is applied when the form is initialized, which happens before Load runs.
    ''' </summary>
    Private Sub FrmImport_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    ''' <summary>
    ''' Advances the wizard one step, based on the current page and the user's choices.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Dim ClipboardData As String

        Select Case ImportStep
            Case ImportStepEnum.Welcome

                ' The source radio buttons share one group, so at most one of these assignments
                ' applies. If none is checked, ImportStep stays Welcome and GoStep simply
                ' reselects the welcome page.
                If radioFromFile.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromFile
                If radioFromURL.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromURL
                If radioFromTXT.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromTXT
                If radioFromClipboard.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromClipboard
                If radioFromXLS.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromXLS
                If radioFrom_LEP_LVP.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromLEPLVP
                GoStep()

            Case ImportStepEnum.ImportFromFile, ImportStepEnum.ImportFromURL, ImportStepEnum.ImportFromClipboard, ImportStepEnum.ImportFromTXT, ImportStepEnum.ImportFromXLS, ImportStepEnum.ImportFromLEPLVP
                ' An empty path or URL for the chosen source leaves the user on the same page
                ' without any message.
                If ImportStep = ImportStepEnum.ImportFromFile AndAlso txtFile.Text = "" Then Exit Sub
                If ImportStep = ImportStepEnum.ImportFromURL AndAlso txtURL.Text = "" Then Exit Sub
                If ImportStep = ImportStepEnum.ImportFromTXT AndAlso txtTXTfile.Text = "" Then Exit Sub
                If ImportStep = ImportStepEnum.ImportFromXLS AndAlso txtXLSfile.Text = "" Then Exit Sub
                If ImportStep = ImportStepEnum.ImportFromLEPLVP AndAlso txtLEP_LVP_File.Text = "" Then Exit Sub

                If ImportStep = ImportStepEnum.ImportFromClipboard Then
                    Try
                        ' If reading the clipboard throws, ClipboardData stays Nothing. In VB,
                        ' Nothing = "" is True, so the empty-clipboard message is shown in that
                        ' case too.
                        ClipboardData = Clipboard.GetText()
                    Catch
                    End Try

                    If ClipboardData = "" Then
                        MsgBox(Translations.GetText("ClipboardIsEmpty"))
                        Exit Sub
                    End If
                End If

                ' Keeps the chosen source before ImportStep is overwritten, because LoadShowFields
                ' switches on ImportMode.
                ImportMode = ImportStep

                ' Clipboard and TXT sources go straight to the status page and start the import.
                ' Every other source first goes through the linking page.
                If ImportStep <> ImportStepEnum.ImportFromClipboard Then
                    If ImportStep <> ImportStepEnum.ImportFromTXT Then
                        ImportStep = ImportStepEnum.Linking
                        ' Columns must be loaded before the linking page is shown, so its combos
                        ' are filled when it appears.
                        LoadShowFields()
                        GoStep()
                    Else
                        ' no field linking for TXT file imports
                        ImportStep = ImportStepEnum.Status
                        GoStep()
                        ' The import runs off the UI thread so the status page stays responsive.
                        ' As a background thread, it does not keep the process alive once the
                        ' application exits.
                        Dim ScannerThread = New Thread(AddressOf DoImport)
                        ScannerThread.IsBackground = True
                        ScannerThread.Start()
                    End If
                Else
                    ' no field linking for clipboard data
                    ImportStep = ImportStepEnum.Status
                    GoStep()
                    Dim ScannerThread = New Thread(AddressOf DoImport)
                    ScannerThread.IsBackground = True
                    ScannerThread.Start()
                End If

            Case ImportStepEnum.Linking
                ' Linking cannot be left until an email column is chosen. The first entry in
                ' cmbEmail, and no selection at all, both count as no choice.
                If cmbEmail.SelectedIndex <= 0 Then Exit Sub

                ImportStep = ImportStepEnum.Status
                GoStep()

                Dim ScannerThread = New Thread(AddressOf DoImport)
                ScannerThread.IsBackground = True
                ScannerThread.Start()

            Case ImportStepEnum.Status
                ' After the import, Next sets the dialog result to OK, which closes the form when
                ' it is shown modally.
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
    End Sub

    ''' <summary>
    ''' Polls the current step so the Back button is disabled only on the welcome page.
    ''' </summary>
    Private Sub tmrInterface_Tick(sender As Object, e As EventArgs) Handles tmrInterface.Tick
        Select Case ImportStep
            Case ImportStepEnum.Welcome
                btnPrev.Enabled = False
            Case Else
                btnPrev.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Shows the tab for ImportStep. On source pages, the subscribe-renew checkbox is hidden when
    ''' the remove or unsubscribe operation is selected, so it is offered only when adding
    ''' addresses.
    ''' </summary>
    Private Sub GoStep()
        Select Case ImportStep
            Case ImportStepEnum.Welcome
                TabsImport.SelectedPage = Me.WelcomeStep

            Case ImportStepEnum.ImportFromFile
                TabsImport.SelectedPage = Me.ImportFromFileStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkFileSubscribeExists.Visible = False
                Else
                    chkFileSubscribeExists.Visible = True
                End If

            Case ImportStepEnum.ImportFromURL
                TabsImport.SelectedPage = Me.ImportFromURLStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkURLSubscribeExists.Visible = False
                Else
                    chkURLSubscribeExists.Visible = True
                End If

            Case ImportStepEnum.ImportFromClipboard
                TabsImport.SelectedPage = Me.ImportFromClipboardStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkClipboardSubscribeExists.Visible = False
                Else
                    chkClipboardSubscribeExists.Visible = True
                End If

            Case ImportStepEnum.ImportFromTXT
                TabsImport.SelectedPage = Me.ImportFromTXTFileStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkTXTFileSubscribeExists.Visible = False
                Else
                    chkTXTFileSubscribeExists.Visible = True
                End If

            Case ImportStepEnum.ImportFromXLS
                TabsImport.SelectedPage = Me.ImportFromExcelStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkXLSSubscribeExists.Visible = False
                Else
                    chkXLSSubscribeExists.Visible = True
                End If

            Case ImportStepEnum.Linking
                TabsImport.SelectedPage = Me.LinkingStep

            Case ImportStepEnum.Status
                TabsImport.SelectedPage = Me.StatusStep

            Case ImportStepEnum.ImportFromLEPLVP
                TabsImport.SelectedPage = Me.ImportFromZalveNoProjectStep

                If radioRemoveEmails.IsChecked = True OrElse radioUnsubscribe.IsChecked = True Then
                    chkSubscribeRenew_LEP_LVP_File.Visible = False
                Else
                    chkSubscribeRenew_LEP_LVP_File.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Moves back one step, mirroring the forward path taken by btnNext_Click.
    ''' </summary>
    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        Select Case ImportStep
            Case ImportStepEnum.ImportFromFile, ImportStepEnum.ImportFromURL, ImportStepEnum.ImportFromClipboard, ImportStepEnum.ImportFromTXT, ImportStepEnum.ImportFromXLS, ImportStepEnum.ImportFromLEPLVP
                ImportStep = ImportStepEnum.Welcome
                GoStep()
            Case ImportStepEnum.Linking
                ' TXT and clipboard imports never reach the linking page, so only the four sources
                ' that use linking are mapped back here.
                If radioFromFile.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromFile
                If radioFromURL.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromURL
                If radioFromXLS.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromXLS
                If radioFrom_LEP_LVP.IsChecked = True Then ImportStep = ImportStepEnum.ImportFromLEPLVP
                GoStep()
            Case ImportStepEnum.Status
                ' Clipboard and TXT imports skipped linking, so Back from the status page returns
                ' them to their source page. All other sources return to linking.
                If radioFromClipboard.IsChecked = True Then
                    ImportStep = ImportStepEnum.ImportFromClipboard
                ElseIf radioFromTXT.IsChecked = True Then
                    ImportStep = ImportStepEnum.ImportFromTXT
                Else
                    ImportStep = ImportStepEnum.Linking
                End If
                GoStep()
            Case Else
                ' nothing
        End Select
    End Sub

    ''' <summary>
    ''' Lets the user pick a CSV file and guesses its delimiter from the contents.
    ''' </summary>
    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles btnFileBrowse.Click
        Using file As New OpenFileDialog
            file.CheckFileExists = True
            file.CheckPathExists = True
            file.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
            file.RestoreDirectory = True
            file.ShowReadOnly = True

            If file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFile.Text = file.FileName

                Try
                    ' The whole file is read. Any semicolon selects semicolon even if commas are
                    ' also present, so "a,b;c" picks semicolon. A file with commas only picks
                    ' comma, and a file with neither keeps the current choice. Read errors are
                    ' ignored, and the chosen path stays in txtFile.
                    Dim content As String = System.IO.File.ReadAllText(file.FileName)
                    If content <> "" Then
                        If content.Contains(";") Then
                            cmbFileTab.SelectedIndex = 2
                        ElseIf content.Contains(",") Then
                            cmbFileTab.SelectedIndex = 1
                        End If
                    End If

                Catch

                End Try

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reads the column names of the chosen source into Fields and passes them to ShowFields for
    ''' the linking page.
    ''' </summary>
    Private Sub LoadShowFields()
        Dim Fields As New List(Of String)
        Dim Delim As String

        Select Case ImportMode
            Case ImportStepEnum.ImportFromURL
                ' Maps the combo index to the delimiter, in the same order as the items added in
                ' Load.
                Select Case cmbURLTab.SelectedIndex
                    Case 0 : Delim = vbTab
                    Case 1 : Delim = ","
                    Case 2 : Delim = ";"
                End Select

                ' The timeout box value is multiplied by 60 before being passed on, so "2" gives
                ' 120. Text that Val cannot read gives 0.
                Dim leData As String = DownloadURL(txtURL.Text, CInt(Val(txtTimeout.Text) * 60))

                ' The downloaded text is parsed from memory through a StringReader rather than
                ' from a file.
                Dim CSVParser As New TextFieldParser(New StringReader(leData))
                GetCSVFields(CSVParser, Delim, Fields, Log)

            Case ImportStepEnum.ImportFromFile
                Select Case cmbFileTab.SelectedIndex
                    Case 0 : Delim = vbTab
                    Case 1 : Delim = ","
                    Case 2 : Delim = ";"
                End Select

                ' Opens the parser directly on the selected CSV path.
                Dim CSVParser As New TextFieldParser(txtFile.Text)
                GetCSVFields(CSVParser, Delim, Fields, Log)

            Case ImportStepEnum.ImportFromXLS
                ' Excel workbooks are first saved with Aspose.Cells as a CSV file in the app data
                ' folder, and any earlier copy is deleted before the save.
                If File.Exists(GetAppDataPath() & "\temp-xls-to-csv.csv") Then File.Delete(GetAppDataPath() & "\temp-xls-to-csv.csv")
                Using Workbook As New Aspose.Cells.Workbook(txtXLSfile.Text)
                    Workbook.Save(GetAppDataPath() & "\temp-xls-to-csv.csv")
                End Using

                ' The comma is fixed here to match the CSV file that Aspose writes, independent of
                ' the delimiter combos.
                Delim = ","

                Dim CSVParser As New TextFieldParser(GetAppDataPath() & "\temp-xls-to-csv.csv")
                GetCSVFields(CSVParser, Delim, Fields, Log)

            Case ImportStepEnum.ImportFromLEPLVP
                ' Uses its own reader instead of TextFieldParser and keeps the resulting list in
                ' LEPLVPFields.
                GetLEPLVPFields(txtLEP_LVP_File.Text, Fields)
                LEPLVPFields = Fields
        End Select

        ' Every source branch ends here, so the linking page always gets the list that was just
        ' built.
        ShowFields(Fields)
    End Sub

End Class
