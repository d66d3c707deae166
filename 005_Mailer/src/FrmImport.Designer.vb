Partial Class FrmImport
    Inherits Telerik.WinControls.UI.RadForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        TabsImport = New Telerik.WinControls.UI.RadPageView()
        WelcomeStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel5 = New TableLayoutPanel()
        RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        TableLayoutPanel4 = New TableLayoutPanel()
        radioUnsubscribe = New Telerik.WinControls.UI.RadRadioButton()
        radioRemoveEmails = New Telerik.WinControls.UI.RadRadioButton()
        radioAddEmails = New Telerik.WinControls.UI.RadRadioButton()
        RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        TableLayoutPanel3 = New TableLayoutPanel()
        radioFrom_LEP_LVP = New Telerik.WinControls.UI.RadRadioButton()
        radioFromXLS = New Telerik.WinControls.UI.RadRadioButton()
        radioFromTXT = New Telerik.WinControls.UI.RadRadioButton()
        radioFromClipboard = New Telerik.WinControls.UI.RadRadioButton()
        radioFromFile = New Telerik.WinControls.UI.RadRadioButton()
        radioFromURL = New Telerik.WinControls.UI.RadRadioButton()
        ImportFromFileStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel8 = New TableLayoutPanel()
        TableLayoutPanel6 = New TableLayoutPanel()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        txtFile = New Telerik.WinControls.UI.RadTextBox()
        btnFileBrowse = New Telerik.WinControls.UI.RadButton()
        chkFileSubscribeExists = New Telerik.WinControls.UI.RadCheckBox()
        TableLayoutPanel7 = New TableLayoutPanel()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        cmbFileTab = New Telerik.WinControls.UI.RadDropDownList()
        chkFileFirstLineFields = New Telerik.WinControls.UI.RadCheckBox()
        ImportFromURLStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel9 = New TableLayoutPanel()
        TableLayoutPanel10 = New TableLayoutPanel()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        txtURL = New Telerik.WinControls.UI.RadTextBox()
        chkURLSubscribeExists = New Telerik.WinControls.UI.RadCheckBox()
        TableLayoutPanel11 = New TableLayoutPanel()
        RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        cmbURLTab = New Telerik.WinControls.UI.RadDropDownList()
        chkURLFirstLineFields = New Telerik.WinControls.UI.RadCheckBox()
        TableLayoutPanel12 = New TableLayoutPanel()
        RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        txtTimeout = New Telerik.WinControls.UI.RadTextBox()
        ImportFromClipboardStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel13 = New TableLayoutPanel()
        chkClipboardSubscribeExists = New Telerik.WinControls.UI.RadCheckBox()
        LinkingStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel14 = New TableLayoutPanel()
        lblName = New Telerik.WinControls.UI.RadLabel()
        lblSurname = New Telerik.WinControls.UI.RadLabel()
        lblCompany = New Telerik.WinControls.UI.RadLabel()
        lblEmail = New Telerik.WinControls.UI.RadLabel()
        lblState = New Telerik.WinControls.UI.RadLabel()
        lblCountry = New Telerik.WinControls.UI.RadLabel()
        lblJob = New Telerik.WinControls.UI.RadLabel()
        lblDescription = New Telerik.WinControls.UI.RadLabel()
        lblAge = New Telerik.WinControls.UI.RadLabel()
        cmbEmail = New Telerik.WinControls.UI.RadDropDownList()
        cmbName = New Telerik.WinControls.UI.RadDropDownList()
        cmbSurname = New Telerik.WinControls.UI.RadDropDownList()
        cmbCompany = New Telerik.WinControls.UI.RadDropDownList()
        cmbState = New Telerik.WinControls.UI.RadDropDownList()
        cmbCountry = New Telerik.WinControls.UI.RadDropDownList()
        cmbJob = New Telerik.WinControls.UI.RadDropDownList()
        cmbDescription = New Telerik.WinControls.UI.RadDropDownList()
        cmbAge = New Telerik.WinControls.UI.RadDropDownList()
        cmbPhone = New Telerik.WinControls.UI.RadDropDownList()
        cmbFax = New Telerik.WinControls.UI.RadDropDownList()
        cmbWebsite = New Telerik.WinControls.UI.RadDropDownList()
        cmbAddress = New Telerik.WinControls.UI.RadDropDownList()
        cmbZip = New Telerik.WinControls.UI.RadDropDownList()
        cmbCity = New Telerik.WinControls.UI.RadDropDownList()
        lblPhone = New Telerik.WinControls.UI.RadLabel()
        lblFax = New Telerik.WinControls.UI.RadLabel()
        lblWebsite = New Telerik.WinControls.UI.RadLabel()
        lblAddress = New Telerik.WinControls.UI.RadLabel()
        lblZip = New Telerik.WinControls.UI.RadLabel()
        lblCity = New Telerik.WinControls.UI.RadLabel()
        cmbUserField1 = New Telerik.WinControls.UI.RadDropDownList()
        cmbUserField2 = New Telerik.WinControls.UI.RadDropDownList()
        cmbUserField3 = New Telerik.WinControls.UI.RadDropDownList()
        cmbUserField4 = New Telerik.WinControls.UI.RadDropDownList()
        cmbUserField5 = New Telerik.WinControls.UI.RadDropDownList()
        lblUserField1 = New Telerik.WinControls.UI.RadLabel()
        lblUserField2 = New Telerik.WinControls.UI.RadLabel()
        lblUserField3 = New Telerik.WinControls.UI.RadLabel()
        lblUserField4 = New Telerik.WinControls.UI.RadLabel()
        lblUserField5 = New Telerik.WinControls.UI.RadLabel()
        StatusStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel18 = New TableLayoutPanel()
        TableLayoutPanel16 = New TableLayoutPanel()
        TableLayoutPanel17 = New TableLayoutPanel()
        lblRemoved = New Telerik.WinControls.UI.RadLabel()
        lblSubscribed = New Telerik.WinControls.UI.RadLabel()
        lblSkipped = New Telerik.WinControls.UI.RadLabel()
        lblAdded = New Telerik.WinControls.UI.RadLabel()
        RadLabel22 = New Telerik.WinControls.UI.RadLabel()
        lblStatus = New Telerik.WinControls.UI.RadLabel()
        RadLabel31 = New Telerik.WinControls.UI.RadLabel()
        RadLabel28 = New Telerik.WinControls.UI.RadLabel()
        RadLabel30 = New Telerik.WinControls.UI.RadLabel()
        RadLabel29 = New Telerik.WinControls.UI.RadLabel()
        ProgressBar1 = New Telerik.WinControls.UI.RadProgressBar()
        ImportFromTXTFileStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel15 = New TableLayoutPanel()
        TableLayoutPanel19 = New TableLayoutPanel()
        RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        txtTXTfile = New Telerik.WinControls.UI.RadTextBox()
        btnTXTfileBrowse = New Telerik.WinControls.UI.RadButton()
        chkTXTFileSubscribeExists = New Telerik.WinControls.UI.RadCheckBox()
        ImportFromExcelStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel20 = New TableLayoutPanel()
        chkXLSFirstLineFields = New Telerik.WinControls.UI.RadCheckBox()
        TableLayoutPanel21 = New TableLayoutPanel()
        RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        txtXLSfile = New Telerik.WinControls.UI.RadTextBox()
        btnXLSFile = New Telerik.WinControls.UI.RadButton()
        chkXLSSubscribeExists = New Telerik.WinControls.UI.RadCheckBox()
        btnPrev = New Telerik.WinControls.UI.RadButton()
        btnNext = New Telerik.WinControls.UI.RadButton()
        TableLayoutPanel1 = New TableLayoutPanel()
        TableLayoutPanel2 = New TableLayoutPanel()
        tmrInterface = New Timer(components)
        ImportFromZalveNoProjectStep = New Telerik.WinControls.UI.RadPageViewPage()
        TableLayoutPanel22 = New TableLayoutPanel()
        TableLayoutPanel23 = New TableLayoutPanel()
        RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        txtLEP_LVP_File = New Telerik.WinControls.UI.RadTextBox()
        btnBrowse_LEP_LVP_File = New Telerik.WinControls.UI.RadButton()
        chkSubscribeRenew_LEP_LVP_File = New Telerik.WinControls.UI.RadCheckBox()
        CType(TabsImport, ComponentModel.ISupportInitialize).BeginInit()
        TabsImport.SuspendLayout()
        WelcomeStep.SuspendLayout()
        TableLayoutPanel5.SuspendLayout()
        CType(RadGroupBox2, ComponentModel.ISupportInitialize).BeginInit()
        RadGroupBox2.SuspendLayout()
        TableLayoutPanel4.SuspendLayout()
        CType(radioUnsubscribe, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioRemoveEmails, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioAddEmails, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadGroupBox1, ComponentModel.ISupportInitialize).BeginInit()
        RadGroupBox1.SuspendLayout()
        TableLayoutPanel3.SuspendLayout()
        CType(radioFrom_LEP_LVP, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioFromXLS, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioFromTXT, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioFromClipboard, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioFromFile, ComponentModel.ISupportInitialize).BeginInit()
        CType(radioFromURL, ComponentModel.ISupportInitialize).BeginInit()
        ImportFromFileStep.SuspendLayout()
        TableLayoutPanel8.SuspendLayout()
        TableLayoutPanel6.SuspendLayout()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtFile, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnFileBrowse, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkFileSubscribeExists, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel7.SuspendLayout()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFileTab, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkFileFirstLineFields, ComponentModel.ISupportInitialize).BeginInit()
        ImportFromURLStep.SuspendLayout()
        TableLayoutPanel9.SuspendLayout()
        TableLayoutPanel10.SuspendLayout()
        CType(RadLabel3, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtURL, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkURLSubscribeExists, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel11.SuspendLayout()
        CType(RadLabel4, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbURLTab, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkURLFirstLineFields, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel12.SuspendLayout()
        CType(RadLabel5, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTimeout, ComponentModel.ISupportInitialize).BeginInit()
        ImportFromClipboardStep.SuspendLayout()
        TableLayoutPanel13.SuspendLayout()
        CType(chkClipboardSubscribeExists, ComponentModel.ISupportInitialize).BeginInit()
        LinkingStep.SuspendLayout()
        TableLayoutPanel14.SuspendLayout()
        CType(lblName, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblSurname, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCompany, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblEmail, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblState, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCountry, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblJob, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblDescription, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAge, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbEmail, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbName, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbSurname, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCompany, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbState, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCountry, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbJob, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbDescription, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbAge, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbPhone, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFax, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbWebsite, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbAddress, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbZip, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCity, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPhone, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblFax, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblWebsite, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAddress, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblZip, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCity, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUserField1, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUserField2, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUserField3, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUserField4, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbUserField5, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblUserField1, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblUserField2, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblUserField3, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblUserField4, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblUserField5, ComponentModel.ISupportInitialize).BeginInit()
        StatusStep.SuspendLayout()
        TableLayoutPanel18.SuspendLayout()
        TableLayoutPanel16.SuspendLayout()
        TableLayoutPanel17.SuspendLayout()
        CType(lblRemoved, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblSubscribed, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblSkipped, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAdded, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblStatus, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel31, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel28, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel30, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel29, ComponentModel.ISupportInitialize).BeginInit()
        CType(ProgressBar1, ComponentModel.ISupportInitialize).BeginInit()
        ImportFromTXTFileStep.SuspendLayout()
        TableLayoutPanel15.SuspendLayout()
        TableLayoutPanel19.SuspendLayout()
        CType(RadLabel6, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTXTfile, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnTXTfileBrowse, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkTXTFileSubscribeExists, ComponentModel.ISupportInitialize).BeginInit()
        ImportFromExcelStep.SuspendLayout()
        TableLayoutPanel20.SuspendLayout()
        CType(chkXLSFirstLineFields, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel21.SuspendLayout()
        CType(RadLabel7, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtXLSfile, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnXLSFile, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkXLSSubscribeExists, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPrev, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnNext, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel1.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        ImportFromZalveNoProjectStep.SuspendLayout()
        TableLayoutPanel22.SuspendLayout()
        TableLayoutPanel23.SuspendLayout()
        CType(RadLabel8, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtLEP_LVP_File, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBrowse_LEP_LVP_File, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkSubscribeRenew_LEP_LVP_File, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TabsImport
        ' 
        TabsImport.Controls.Add(WelcomeStep)
        TabsImport.Controls.Add(ImportFromFileStep)
        TabsImport.Controls.Add(ImportFromURLStep)
        TabsImport.Controls.Add(ImportFromClipboardStep)
        TabsImport.Controls.Add(LinkingStep)
        TabsImport.Controls.Add(StatusStep)
        TabsImport.Controls.Add(ImportFromTXTFileStep)
        TabsImport.Controls.Add(ImportFromExcelStep)
        TabsImport.Controls.Add(ImportFromZalveNoProjectStep)
        TabsImport.Dock = DockStyle.Fill
        TabsImport.Location = New Point(3, 3)
        TabsImport.Name = "TabsImport"
        TabsImport.SelectedPage = WelcomeStep
        TabsImport.Size = New Size(874, 486)
        TabsImport.TabIndex = 0
        CType(TabsImport.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = Telerik.WinControls.UI.StripViewButtons.All
        ' 
        ' WelcomeStep
        ' 
        WelcomeStep.Controls.Add(TableLayoutPanel5)
        WelcomeStep.ItemSize = New SizeF(85F, 28F)
        WelcomeStep.Location = New Point(10, 37)
        WelcomeStep.Name = "WelcomeStep"
        WelcomeStep.Size = New Size(853, 438)
        WelcomeStep.Text = "WelcomeStep"
        ' 
        ' TableLayoutPanel5
        ' 
        TableLayoutPanel5.ColumnCount = 1
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel5.Controls.Add(RadGroupBox2, 0, 3)
        TableLayoutPanel5.Controls.Add(RadGroupBox1, 0, 1)
        TableLayoutPanel5.Dock = DockStyle.Fill
        TableLayoutPanel5.Location = New Point(0, 0)
        TableLayoutPanel5.Name = "TableLayoutPanel5"
        TableLayoutPanel5.RowCount = 5
        TableLayoutPanel5.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel5.RowStyles.Add(New RowStyle())
        TableLayoutPanel5.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel5.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel5.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel5.Size = New Size(853, 438)
        TableLayoutPanel5.TabIndex = 5
        ' 
        ' RadGroupBox2
        ' 
        RadGroupBox2.AccessibleRole = AccessibleRole.Grouping
        RadGroupBox2.Anchor = AnchorStyles.Top
        RadGroupBox2.AutoSize = True
        RadGroupBox2.Controls.Add(TableLayoutPanel4)
        RadGroupBox2.HeaderText = "Desired operation"
        RadGroupBox2.Location = New Point(288, 275)
        RadGroupBox2.Name = "RadGroupBox2"
        RadGroupBox2.Padding = New Padding(2, 30, 2, 2)
        RadGroupBox2.Size = New Size(276, 140)
        RadGroupBox2.TabIndex = 4
        RadGroupBox2.Text = "Desired operation"
        ' 
        ' TableLayoutPanel4
        ' 
        TableLayoutPanel4.AutoSize = True
        TableLayoutPanel4.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel4.ColumnCount = 1
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel4.Controls.Add(radioUnsubscribe, 0, 2)
        TableLayoutPanel4.Controls.Add(radioRemoveEmails, 0, 1)
        TableLayoutPanel4.Controls.Add(radioAddEmails, 0, 0)
        TableLayoutPanel4.Location = New Point(2, 30)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 3
        TableLayoutPanel4.RowStyles.Add(New RowStyle())
        TableLayoutPanel4.RowStyles.Add(New RowStyle())
        TableLayoutPanel4.RowStyles.Add(New RowStyle())
        TableLayoutPanel4.Size = New Size(266, 72)
        TableLayoutPanel4.TabIndex = 5
        ' 
        ' radioUnsubscribe
        ' 
        radioUnsubscribe.Location = New Point(3, 51)
        radioUnsubscribe.Name = "radioUnsubscribe"
        radioUnsubscribe.Size = New Size(153, 18)
        radioUnsubscribe.TabIndex = 1
        radioUnsubscribe.TabStop = False
        radioUnsubscribe.Text = "Unsubscribe emails"
        ' 
        ' radioRemoveEmails
        ' 
        radioRemoveEmails.Location = New Point(3, 27)
        radioRemoveEmails.Name = "radioRemoveEmails"
        radioRemoveEmails.Size = New Size(193, 18)
        radioRemoveEmails.TabIndex = 2
        radioRemoveEmails.TabStop = False
        radioRemoveEmails.Text = "Remove emails from the list"
        ' 
        ' radioAddEmails
        ' 
        radioAddEmails.CheckState = CheckState.Checked
        radioAddEmails.Location = New Point(3, 3)
        radioAddEmails.Name = "radioAddEmails"
        radioAddEmails.Size = New Size(260, 18)
        radioAddEmails.TabIndex = 0
        radioAddEmails.Text = "Add new emails to the list"
        radioAddEmails.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        ' 
        ' RadGroupBox1
        ' 
        RadGroupBox1.AccessibleRole = AccessibleRole.Grouping
        RadGroupBox1.Anchor = AnchorStyles.Bottom
        RadGroupBox1.AutoSize = True
        RadGroupBox1.Controls.Add(TableLayoutPanel3)
        RadGroupBox1.HeaderText = "Data source"
        RadGroupBox1.Location = New Point(286, 23)
        RadGroupBox1.Name = "RadGroupBox1"
        RadGroupBox1.Padding = New Padding(2, 30, 2, 2)
        RadGroupBox1.Size = New Size(281, 226)
        RadGroupBox1.TabIndex = 3
        RadGroupBox1.Text = "Data source"
        ' 
        ' TableLayoutPanel3
        ' 
        TableLayoutPanel3.AutoSize = True
        TableLayoutPanel3.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel3.ColumnCount = 1
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel3.Controls.Add(radioFrom_LEP_LVP, 0, 5)
        TableLayoutPanel3.Controls.Add(radioFromXLS, 0, 2)
        TableLayoutPanel3.Controls.Add(radioFromTXT, 0, 4)
        TableLayoutPanel3.Controls.Add(radioFromClipboard, 0, 3)
        TableLayoutPanel3.Controls.Add(radioFromFile, 0, 0)
        TableLayoutPanel3.Controls.Add(radioFromURL, 0, 1)
        TableLayoutPanel3.Location = New Point(2, 30)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 6
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.RowStyles.Add(New RowStyle())
        TableLayoutPanel3.Size = New Size(277, 144)
        TableLayoutPanel3.TabIndex = 5
        ' 
        ' radioFrom_LEP_LVP
        ' 
        radioFrom_LEP_LVP.Dock = DockStyle.Fill
        radioFrom_LEP_LVP.Location = New Point(3, 123)
        radioFrom_LEP_LVP.Name = "radioFrom_LEP_LVP"
        radioFrom_LEP_LVP.Size = New Size(271, 18)
        radioFrom_LEP_LVP.TabIndex = 5
        radioFrom_LEP_LVP.TabStop = False
        radioFrom_LEP_LVP.Text = "Import from ZalveNo Project File (LEP, LVP)"
        ' 
        ' radioFromXLS
        ' 
        radioFromXLS.Location = New Point(3, 51)
        radioFromXLS.Name = "radioFromXLS"
        radioFromXLS.Size = New Size(203, 18)
        radioFromXLS.TabIndex = 4
        radioFromXLS.TabStop = False
        radioFromXLS.Text = "Import from XLS/XLSX file"
        ' 
        ' radioFromTXT
        ' 
        radioFromTXT.Location = New Point(3, 99)
        radioFromTXT.Name = "radioFromTXT"
        radioFromTXT.Size = New Size(122, 18)
        radioFromTXT.TabIndex = 3
        radioFromTXT.TabStop = False
        radioFromTXT.Text = "Import from TXT-file"
        ' 
        ' radioFromClipboard
        ' 
        radioFromClipboard.Location = New Point(3, 75)
        radioFromClipboard.Name = "radioFromClipboard"
        radioFromClipboard.Size = New Size(131, 18)
        radioFromClipboard.TabIndex = 2
        radioFromClipboard.TabStop = False
        radioFromClipboard.Text = "Import from clipboard"
        ' 
        ' radioFromFile
        ' 
        radioFromFile.CheckState = CheckState.Checked
        radioFromFile.Location = New Point(3, 3)
        radioFromFile.Name = "radioFromFile"
        radioFromFile.Size = New Size(237, 18)
        radioFromFile.TabIndex = 0
        radioFromFile.Text = "Import from CSV-file"
        radioFromFile.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        ' 
        ' radioFromURL
        ' 
        radioFromURL.Location = New Point(3, 27)
        radioFromURL.Name = "radioFromURL"
        radioFromURL.Size = New Size(271, 18)
        radioFromURL.TabIndex = 1
        radioFromURL.TabStop = False
        radioFromURL.Text = "Import from CSV-file via http://"
        ' 
        ' ImportFromFileStep
        ' 
        ImportFromFileStep.Controls.Add(TableLayoutPanel8)
        ImportFromFileStep.ItemSize = New SizeF(62F, 28F)
        ImportFromFileStep.Location = New Point(10, 37)
        ImportFromFileStep.Name = "ImportFromFileStep"
        ImportFromFileStep.Size = New Size(853, 438)
        ImportFromFileStep.Text = "From File"
        ' 
        ' TableLayoutPanel8
        ' 
        TableLayoutPanel8.ColumnCount = 1
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel8.Controls.Add(TableLayoutPanel6, 0, 1)
        TableLayoutPanel8.Controls.Add(chkFileSubscribeExists, 0, 6)
        TableLayoutPanel8.Controls.Add(TableLayoutPanel7, 0, 3)
        TableLayoutPanel8.Dock = DockStyle.Fill
        TableLayoutPanel8.Location = New Point(0, 0)
        TableLayoutPanel8.Name = "TableLayoutPanel8"
        TableLayoutPanel8.RowCount = 7
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle())
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle())
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle())
        TableLayoutPanel8.RowStyles.Add(New RowStyle())
        TableLayoutPanel8.Size = New Size(853, 438)
        TableLayoutPanel8.TabIndex = 10
        ' 
        ' TableLayoutPanel6
        ' 
        TableLayoutPanel6.AutoSize = True
        TableLayoutPanel6.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel6.ColumnCount = 3
        TableLayoutPanel6.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel6.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel6.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel6.Controls.Add(RadLabel1, 0, 0)
        TableLayoutPanel6.Controls.Add(txtFile, 1, 0)
        TableLayoutPanel6.Controls.Add(btnFileBrowse, 2, 0)
        TableLayoutPanel6.Dock = DockStyle.Fill
        TableLayoutPanel6.Location = New Point(3, 23)
        TableLayoutPanel6.Name = "TableLayoutPanel6"
        TableLayoutPanel6.RowCount = 1
        TableLayoutPanel6.RowStyles.Add(New RowStyle())
        TableLayoutPanel6.Size = New Size(847, 34)
        TableLayoutPanel6.TabIndex = 8
        ' 
        ' RadLabel1
        ' 
        RadLabel1.Location = New Point(3, 3)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(26, 18)
        RadLabel1.TabIndex = 0
        RadLabel1.Text = "File:"
        ' 
        ' txtFile
        ' 
        txtFile.Dock = DockStyle.Fill
        txtFile.Location = New Point(35, 3)
        txtFile.Name = "txtFile"
        txtFile.Size = New Size(727, 28)
        txtFile.TabIndex = 1
        ' 
        ' btnFileBrowse
        ' 
        btnFileBrowse.AutoSize = True
        btnFileBrowse.Image = My.Resources.Resources.Folder_16
        btnFileBrowse.Location = New Point(768, 3)
        btnFileBrowse.Name = "btnFileBrowse"
        btnFileBrowse.Padding = New Padding(5)
        btnFileBrowse.Size = New Size(76, 28)
        btnFileBrowse.TabIndex = 2
        btnFileBrowse.Text = "Browse..."
        btnFileBrowse.TextImageRelation = TextImageRelation.ImageBeforeText
        ' 
        ' chkFileSubscribeExists
        ' 
        chkFileSubscribeExists.Location = New Point(3, 135)
        chkFileSubscribeExists.Name = "chkFileSubscribeExists"
        chkFileSubscribeExists.Size = New Size(196, 18)
        chkFileSubscribeExists.TabIndex = 7
        chkFileSubscribeExists.Text = "Subscribe/renew existing contacts"
        ' 
        ' TableLayoutPanel7
        ' 
        TableLayoutPanel7.AutoSize = True
        TableLayoutPanel7.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel7.ColumnCount = 3
        TableLayoutPanel7.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel7.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel7.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel7.Controls.Add(RadLabel2, 0, 0)
        TableLayoutPanel7.Controls.Add(cmbFileTab, 1, 0)
        TableLayoutPanel7.Controls.Add(chkFileFirstLineFields, 2, 0)
        TableLayoutPanel7.Dock = DockStyle.Fill
        TableLayoutPanel7.Location = New Point(3, 83)
        TableLayoutPanel7.Name = "TableLayoutPanel7"
        TableLayoutPanel7.RowCount = 1
        TableLayoutPanel7.RowStyles.Add(New RowStyle())
        TableLayoutPanel7.Size = New Size(847, 26)
        TableLayoutPanel7.TabIndex = 9
        ' 
        ' RadLabel2
        ' 
        RadLabel2.Location = New Point(3, 3)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(54, 18)
        RadLabel2.TabIndex = 3
        RadLabel2.Text = "Delimiter:"
        ' 
        ' cmbFileTab
        ' 
        cmbFileTab.DropDownAnimationEnabled = True
        cmbFileTab.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbFileTab.Location = New Point(63, 3)
        cmbFileTab.Name = "cmbFileTab"
        cmbFileTab.Size = New Size(223, 20)
        cmbFileTab.TabIndex = 4
        ' 
        ' chkFileFirstLineFields
        ' 
        chkFileFirstLineFields.Location = New Point(292, 3)
        chkFileFirstLineFields.Name = "chkFileFirstLineFields"
        chkFileFirstLineFields.Size = New Size(235, 18)
        chkFileFirstLineFields.TabIndex = 5
        chkFileFirstLineFields.Text = "First row contains field names"
        ' 
        ' ImportFromURLStep
        ' 
        ImportFromURLStep.Controls.Add(TableLayoutPanel9)
        ImportFromURLStep.ItemSize = New SizeF(65F, 28F)
        ImportFromURLStep.Location = New Point(10, 37)
        ImportFromURLStep.Name = "ImportFromURLStep"
        ImportFromURLStep.Size = New Size(853, 438)
        ImportFromURLStep.Text = "From URL"
        ' 
        ' TableLayoutPanel9
        ' 
        TableLayoutPanel9.ColumnCount = 1
        TableLayoutPanel9.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel9.Controls.Add(TableLayoutPanel10, 0, 1)
        TableLayoutPanel9.Controls.Add(chkURLSubscribeExists, 0, 7)
        TableLayoutPanel9.Controls.Add(TableLayoutPanel11, 0, 4)
        TableLayoutPanel9.Controls.Add(TableLayoutPanel12, 0, 2)
        TableLayoutPanel9.Dock = DockStyle.Fill
        TableLayoutPanel9.Location = New Point(0, 0)
        TableLayoutPanel9.Name = "TableLayoutPanel9"
        TableLayoutPanel9.RowCount = 8
        TableLayoutPanel9.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel9.RowStyles.Add(New RowStyle())
        TableLayoutPanel9.RowStyles.Add(New RowStyle())
        TableLayoutPanel9.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel9.RowStyles.Add(New RowStyle())
        TableLayoutPanel9.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel9.RowStyles.Add(New RowStyle())
        TableLayoutPanel9.RowStyles.Add(New RowStyle())
        TableLayoutPanel9.Size = New Size(853, 438)
        TableLayoutPanel9.TabIndex = 11
        ' 
        ' TableLayoutPanel10
        ' 
        TableLayoutPanel10.AutoSize = True
        TableLayoutPanel10.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel10.ColumnCount = 2
        TableLayoutPanel10.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel10.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel10.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel10.Controls.Add(RadLabel3, 0, 0)
        TableLayoutPanel10.Controls.Add(txtURL, 1, 0)
        TableLayoutPanel10.Dock = DockStyle.Fill
        TableLayoutPanel10.Location = New Point(3, 23)
        TableLayoutPanel10.Name = "TableLayoutPanel10"
        TableLayoutPanel10.RowCount = 1
        TableLayoutPanel10.RowStyles.Add(New RowStyle())
        TableLayoutPanel10.Size = New Size(847, 26)
        TableLayoutPanel10.TabIndex = 8
        ' 
        ' RadLabel3
        ' 
        RadLabel3.Location = New Point(3, 3)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(29, 18)
        RadLabel3.TabIndex = 0
        RadLabel3.Text = "URL:"
        ' 
        ' txtURL
        ' 
        txtURL.Dock = DockStyle.Fill
        txtURL.Location = New Point(38, 3)
        txtURL.Name = "txtURL"
        txtURL.Size = New Size(806, 20)
        txtURL.TabIndex = 1
        ' 
        ' chkURLSubscribeExists
        ' 
        chkURLSubscribeExists.Location = New Point(3, 159)
        chkURLSubscribeExists.Name = "chkURLSubscribeExists"
        chkURLSubscribeExists.Size = New Size(196, 18)
        chkURLSubscribeExists.TabIndex = 7
        chkURLSubscribeExists.Text = "Subscribe/renew existing contacts"
        ' 
        ' TableLayoutPanel11
        ' 
        TableLayoutPanel11.AutoSize = True
        TableLayoutPanel11.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel11.ColumnCount = 3
        TableLayoutPanel11.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel11.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel11.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel11.Controls.Add(RadLabel4, 0, 0)
        TableLayoutPanel11.Controls.Add(cmbURLTab, 1, 0)
        TableLayoutPanel11.Controls.Add(chkURLFirstLineFields, 2, 0)
        TableLayoutPanel11.Dock = DockStyle.Fill
        TableLayoutPanel11.Location = New Point(3, 107)
        TableLayoutPanel11.Name = "TableLayoutPanel11"
        TableLayoutPanel11.RowCount = 1
        TableLayoutPanel11.RowStyles.Add(New RowStyle())
        TableLayoutPanel11.Size = New Size(847, 26)
        TableLayoutPanel11.TabIndex = 9
        ' 
        ' RadLabel4
        ' 
        RadLabel4.Location = New Point(3, 3)
        RadLabel4.Name = "RadLabel4"
        RadLabel4.Size = New Size(54, 18)
        RadLabel4.TabIndex = 3
        RadLabel4.Text = "Delimiter:"
        ' 
        ' cmbURLTab
        ' 
        cmbURLTab.DropDownAnimationEnabled = True
        cmbURLTab.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbURLTab.Location = New Point(63, 3)
        cmbURLTab.Name = "cmbURLTab"
        cmbURLTab.Size = New Size(209, 20)
        cmbURLTab.TabIndex = 4
        ' 
        ' chkURLFirstLineFields
        ' 
        chkURLFirstLineFields.Location = New Point(278, 3)
        chkURLFirstLineFields.Name = "chkURLFirstLineFields"
        chkURLFirstLineFields.Size = New Size(235, 18)
        chkURLFirstLineFields.TabIndex = 5
        chkURLFirstLineFields.Text = "First row contains field names"
        ' 
        ' TableLayoutPanel12
        ' 
        TableLayoutPanel12.AutoSize = True
        TableLayoutPanel12.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel12.ColumnCount = 2
        TableLayoutPanel12.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel12.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel12.Controls.Add(RadLabel5, 0, 0)
        TableLayoutPanel12.Controls.Add(txtTimeout, 1, 0)
        TableLayoutPanel12.Dock = DockStyle.Fill
        TableLayoutPanel12.Location = New Point(3, 55)
        TableLayoutPanel12.Name = "TableLayoutPanel12"
        TableLayoutPanel12.RowCount = 1
        TableLayoutPanel12.RowStyles.Add(New RowStyle())
        TableLayoutPanel12.Size = New Size(847, 26)
        TableLayoutPanel12.TabIndex = 10
        ' 
        ' RadLabel5
        ' 
        RadLabel5.Location = New Point(3, 3)
        RadLabel5.Name = "RadLabel5"
        RadLabel5.Size = New Size(74, 18)
        RadLabel5.TabIndex = 0
        RadLabel5.Text = "Timeout, min:"
        ' 
        ' txtTimeout
        ' 
        txtTimeout.Location = New Point(83, 3)
        txtTimeout.Name = "txtTimeout"
        txtTimeout.Size = New Size(100, 20)
        txtTimeout.TabIndex = 1
        txtTimeout.Text = "5"
        ' 
        ' ImportFromClipboardStep
        ' 
        ImportFromClipboardStep.Controls.Add(TableLayoutPanel13)
        ImportFromClipboardStep.ItemSize = New SizeF(94F, 28F)
        ImportFromClipboardStep.Location = New Point(10, 37)
        ImportFromClipboardStep.Name = "ImportFromClipboardStep"
        ImportFromClipboardStep.Size = New Size(853, 438)
        ImportFromClipboardStep.Text = "From Clipboard"
        ' 
        ' TableLayoutPanel13
        ' 
        TableLayoutPanel13.ColumnCount = 1
        TableLayoutPanel13.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel13.Controls.Add(chkClipboardSubscribeExists, 0, 1)
        TableLayoutPanel13.Dock = DockStyle.Fill
        TableLayoutPanel13.Location = New Point(0, 0)
        TableLayoutPanel13.Name = "TableLayoutPanel13"
        TableLayoutPanel13.RowCount = 2
        TableLayoutPanel13.RowStyles.Add(New RowStyle())
        TableLayoutPanel13.RowStyles.Add(New RowStyle())
        TableLayoutPanel13.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel13.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel13.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel13.Size = New Size(853, 438)
        TableLayoutPanel13.TabIndex = 11
        ' 
        ' chkClipboardSubscribeExists
        ' 
        chkClipboardSubscribeExists.Anchor = AnchorStyles.None
        chkClipboardSubscribeExists.Location = New Point(302, 210)
        chkClipboardSubscribeExists.Name = "chkClipboardSubscribeExists"
        chkClipboardSubscribeExists.Size = New Size(249, 18)
        chkClipboardSubscribeExists.TabIndex = 7
        chkClipboardSubscribeExists.Text = "Subscribe/renew existing contacts"
        ' 
        ' LinkingStep
        ' 
        LinkingStep.Controls.Add(TableLayoutPanel14)
        LinkingStep.ItemSize = New SizeF(52F, 28F)
        LinkingStep.Location = New Point(10, 37)
        LinkingStep.Name = "LinkingStep"
        LinkingStep.Size = New Size(853, 357)
        LinkingStep.Text = "Linking"
        ' 
        ' TableLayoutPanel14
        ' 
        TableLayoutPanel14.ColumnCount = 5
        TableLayoutPanel14.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel14.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel14.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20F))
        TableLayoutPanel14.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel14.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel14.Controls.Add(lblName, 1, 2)
        TableLayoutPanel14.Controls.Add(lblSurname, 1, 3)
        TableLayoutPanel14.Controls.Add(lblCompany, 1, 4)
        TableLayoutPanel14.Controls.Add(lblEmail, 1, 1)
        TableLayoutPanel14.Controls.Add(lblState, 4, 1)
        TableLayoutPanel14.Controls.Add(lblCountry, 4, 2)
        TableLayoutPanel14.Controls.Add(lblJob, 4, 3)
        TableLayoutPanel14.Controls.Add(lblDescription, 4, 4)
        TableLayoutPanel14.Controls.Add(lblAge, 4, 5)
        TableLayoutPanel14.Controls.Add(cmbEmail, 0, 1)
        TableLayoutPanel14.Controls.Add(cmbName, 0, 2)
        TableLayoutPanel14.Controls.Add(cmbSurname, 0, 3)
        TableLayoutPanel14.Controls.Add(cmbCompany, 0, 4)
        TableLayoutPanel14.Controls.Add(cmbState, 3, 1)
        TableLayoutPanel14.Controls.Add(cmbCountry, 3, 2)
        TableLayoutPanel14.Controls.Add(cmbJob, 3, 3)
        TableLayoutPanel14.Controls.Add(cmbDescription, 3, 4)
        TableLayoutPanel14.Controls.Add(cmbAge, 3, 5)
        TableLayoutPanel14.Controls.Add(cmbPhone, 0, 5)
        TableLayoutPanel14.Controls.Add(cmbFax, 0, 6)
        TableLayoutPanel14.Controls.Add(cmbWebsite, 0, 7)
        TableLayoutPanel14.Controls.Add(cmbAddress, 0, 8)
        TableLayoutPanel14.Controls.Add(cmbZip, 0, 9)
        TableLayoutPanel14.Controls.Add(cmbCity, 0, 10)
        TableLayoutPanel14.Controls.Add(lblPhone, 1, 5)
        TableLayoutPanel14.Controls.Add(lblFax, 1, 6)
        TableLayoutPanel14.Controls.Add(lblWebsite, 1, 7)
        TableLayoutPanel14.Controls.Add(lblAddress, 1, 8)
        TableLayoutPanel14.Controls.Add(lblZip, 1, 9)
        TableLayoutPanel14.Controls.Add(lblCity, 1, 10)
        TableLayoutPanel14.Controls.Add(cmbUserField1, 3, 6)
        TableLayoutPanel14.Controls.Add(cmbUserField2, 3, 7)
        TableLayoutPanel14.Controls.Add(cmbUserField3, 3, 8)
        TableLayoutPanel14.Controls.Add(cmbUserField4, 3, 9)
        TableLayoutPanel14.Controls.Add(cmbUserField5, 3, 10)
        TableLayoutPanel14.Controls.Add(lblUserField1, 4, 6)
        TableLayoutPanel14.Controls.Add(lblUserField2, 4, 7)
        TableLayoutPanel14.Controls.Add(lblUserField3, 4, 8)
        TableLayoutPanel14.Controls.Add(lblUserField4, 4, 9)
        TableLayoutPanel14.Controls.Add(lblUserField5, 4, 10)
        TableLayoutPanel14.Dock = DockStyle.Fill
        TableLayoutPanel14.Location = New Point(0, 0)
        TableLayoutPanel14.Name = "TableLayoutPanel14"
        TableLayoutPanel14.RowCount = 11
        TableLayoutPanel14.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.RowStyles.Add(New RowStyle())
        TableLayoutPanel14.Size = New Size(853, 357)
        TableLayoutPanel14.TabIndex = 0
        ' 
        ' lblName
        ' 
        lblName.Location = New Point(344, 47)
        lblName.Name = "lblName"
        lblName.Size = New Size(47, 18)
        lblName.TabIndex = 1
        lblName.Text = "> Name"
        ' 
        ' lblSurname
        ' 
        lblSurname.Location = New Point(344, 71)
        lblSurname.Name = "lblSurname"
        lblSurname.Size = New Size(61, 18)
        lblSurname.TabIndex = 2
        lblSurname.Text = "> Surname"
        ' 
        ' lblCompany
        ' 
        lblCompany.Location = New Point(344, 95)
        lblCompany.Name = "lblCompany"
        lblCompany.Size = New Size(65, 18)
        lblCompany.TabIndex = 3
        lblCompany.Text = "> Company"
        ' 
        ' lblEmail
        ' 
        lblEmail.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold)
        lblEmail.Location = New Point(344, 23)
        lblEmail.Name = "lblEmail"
        lblEmail.Size = New Size(46, 18)
        lblEmail.TabIndex = 6
        lblEmail.Text = "> Email"
        ' 
        ' lblState
        ' 
        lblState.Location = New Point(776, 23)
        lblState.Name = "lblState"
        lblState.Size = New Size(42, 18)
        lblState.TabIndex = 11
        lblState.Text = "> State"
        ' 
        ' lblCountry
        ' 
        lblCountry.Location = New Point(776, 47)
        lblCountry.Name = "lblCountry"
        lblCountry.Size = New Size(57, 18)
        lblCountry.TabIndex = 7
        lblCountry.Text = "> Country"
        ' 
        ' lblJob
        ' 
        lblJob.Location = New Point(776, 71)
        lblJob.Name = "lblJob"
        lblJob.Size = New Size(34, 18)
        lblJob.TabIndex = 12
        lblJob.Text = "> Job"
        ' 
        ' lblDescription
        ' 
        lblDescription.Location = New Point(776, 95)
        lblDescription.Name = "lblDescription"
        lblDescription.Size = New Size(74, 18)
        lblDescription.TabIndex = 13
        lblDescription.Text = "> Description"
        ' 
        ' lblAge
        ' 
        lblAge.Location = New Point(776, 119)
        lblAge.Name = "lblAge"
        lblAge.Size = New Size(37, 18)
        lblAge.TabIndex = 14
        lblAge.Text = "> Age"
        ' 
        ' cmbEmail
        ' 
        cmbEmail.Dock = DockStyle.Fill
        cmbEmail.DropDownAnimationEnabled = True
        cmbEmail.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbEmail.Location = New Point(3, 23)
        cmbEmail.Name = "cmbEmail"
        cmbEmail.Size = New Size(335, 18)
        cmbEmail.TabIndex = 20
        CType(cmbEmail.GetChildAt(0), Telerik.WinControls.UI.RadDropDownListElement).DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        ' 
        ' cmbName
        ' 
        cmbName.Dock = DockStyle.Fill
        cmbName.DropDownAnimationEnabled = True
        cmbName.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbName.Location = New Point(3, 47)
        cmbName.Name = "cmbName"
        cmbName.Size = New Size(335, 18)
        cmbName.TabIndex = 21
        ' 
        ' cmbSurname
        ' 
        cmbSurname.Dock = DockStyle.Fill
        cmbSurname.DropDownAnimationEnabled = True
        cmbSurname.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbSurname.Location = New Point(3, 71)
        cmbSurname.Name = "cmbSurname"
        cmbSurname.Size = New Size(335, 18)
        cmbSurname.TabIndex = 22
        ' 
        ' cmbCompany
        ' 
        cmbCompany.Dock = DockStyle.Fill
        cmbCompany.DropDownAnimationEnabled = True
        cmbCompany.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbCompany.Location = New Point(3, 95)
        cmbCompany.Name = "cmbCompany"
        cmbCompany.Size = New Size(335, 18)
        cmbCompany.TabIndex = 23
        ' 
        ' cmbState
        ' 
        cmbState.Dock = DockStyle.Fill
        cmbState.DropDownAnimationEnabled = True
        cmbState.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbState.Location = New Point(435, 23)
        cmbState.Name = "cmbState"
        cmbState.Size = New Size(335, 18)
        cmbState.TabIndex = 30
        ' 
        ' cmbCountry
        ' 
        cmbCountry.Dock = DockStyle.Fill
        cmbCountry.DropDownAnimationEnabled = True
        cmbCountry.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbCountry.Location = New Point(435, 47)
        cmbCountry.Name = "cmbCountry"
        cmbCountry.Size = New Size(335, 18)
        cmbCountry.TabIndex = 31
        ' 
        ' cmbJob
        ' 
        cmbJob.Dock = DockStyle.Fill
        cmbJob.DropDownAnimationEnabled = True
        cmbJob.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbJob.Location = New Point(435, 71)
        cmbJob.Name = "cmbJob"
        cmbJob.Size = New Size(335, 18)
        cmbJob.TabIndex = 32
        ' 
        ' cmbDescription
        ' 
        cmbDescription.Dock = DockStyle.Fill
        cmbDescription.DropDownAnimationEnabled = True
        cmbDescription.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbDescription.Location = New Point(435, 95)
        cmbDescription.Name = "cmbDescription"
        cmbDescription.Size = New Size(335, 18)
        cmbDescription.TabIndex = 33
        ' 
        ' cmbAge
        ' 
        cmbAge.Dock = DockStyle.Fill
        cmbAge.DropDownAnimationEnabled = True
        cmbAge.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbAge.Location = New Point(435, 119)
        cmbAge.Name = "cmbAge"
        cmbAge.Size = New Size(335, 18)
        cmbAge.TabIndex = 34
        ' 
        ' cmbPhone
        ' 
        cmbPhone.Dock = DockStyle.Fill
        cmbPhone.DropDownAnimationEnabled = True
        cmbPhone.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbPhone.Location = New Point(3, 119)
        cmbPhone.Name = "cmbPhone"
        cmbPhone.Size = New Size(335, 18)
        cmbPhone.TabIndex = 24
        ' 
        ' cmbFax
        ' 
        cmbFax.Dock = DockStyle.Fill
        cmbFax.DropDownAnimationEnabled = True
        cmbFax.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbFax.Location = New Point(3, 143)
        cmbFax.Name = "cmbFax"
        cmbFax.Size = New Size(335, 18)
        cmbFax.TabIndex = 25
        ' 
        ' cmbWebsite
        ' 
        cmbWebsite.Dock = DockStyle.Fill
        cmbWebsite.DropDownAnimationEnabled = True
        cmbWebsite.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbWebsite.Location = New Point(3, 167)
        cmbWebsite.Name = "cmbWebsite"
        cmbWebsite.Size = New Size(335, 18)
        cmbWebsite.TabIndex = 26
        ' 
        ' cmbAddress
        ' 
        cmbAddress.Dock = DockStyle.Fill
        cmbAddress.DropDownAnimationEnabled = True
        cmbAddress.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbAddress.Location = New Point(3, 191)
        cmbAddress.Name = "cmbAddress"
        cmbAddress.Size = New Size(335, 18)
        cmbAddress.TabIndex = 27
        ' 
        ' cmbZip
        ' 
        cmbZip.Dock = DockStyle.Fill
        cmbZip.DropDownAnimationEnabled = True
        cmbZip.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbZip.Location = New Point(3, 215)
        cmbZip.Name = "cmbZip"
        cmbZip.Size = New Size(335, 18)
        cmbZip.TabIndex = 28
        ' 
        ' cmbCity
        ' 
        cmbCity.Dock = DockStyle.Fill
        cmbCity.DropDownAnimationEnabled = True
        cmbCity.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbCity.Location = New Point(3, 239)
        cmbCity.Name = "cmbCity"
        cmbCity.Size = New Size(335, 115)
        cmbCity.TabIndex = 29
        ' 
        ' lblPhone
        ' 
        lblPhone.Location = New Point(344, 119)
        lblPhone.Name = "lblPhone"
        lblPhone.Size = New Size(49, 18)
        lblPhone.TabIndex = 4
        lblPhone.Text = "> Phone"
        ' 
        ' lblFax
        ' 
        lblFax.Location = New Point(344, 143)
        lblFax.Name = "lblFax"
        lblFax.Size = New Size(34, 18)
        lblFax.TabIndex = 5
        lblFax.Text = "> Fax"
        ' 
        ' lblWebsite
        ' 
        lblWebsite.Location = New Point(344, 167)
        lblWebsite.Name = "lblWebsite"
        lblWebsite.Size = New Size(58, 18)
        lblWebsite.TabIndex = 7
        lblWebsite.Text = "> Website"
        ' 
        ' lblAddress
        ' 
        lblAddress.Location = New Point(344, 191)
        lblAddress.Name = "lblAddress"
        lblAddress.Size = New Size(57, 18)
        lblAddress.TabIndex = 8
        lblAddress.Text = "> Address"
        ' 
        ' lblZip
        ' 
        lblZip.Location = New Point(344, 215)
        lblZip.Name = "lblZip"
        lblZip.Size = New Size(33, 18)
        lblZip.TabIndex = 9
        lblZip.Text = "> Zip"
        ' 
        ' lblCity
        ' 
        lblCity.Location = New Point(344, 239)
        lblCity.Name = "lblCity"
        lblCity.Size = New Size(36, 18)
        lblCity.TabIndex = 10
        lblCity.Text = "> City"
        ' 
        ' cmbUserField1
        ' 
        cmbUserField1.Dock = DockStyle.Fill
        cmbUserField1.DropDownAnimationEnabled = True
        cmbUserField1.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbUserField1.Location = New Point(435, 143)
        cmbUserField1.Name = "cmbUserField1"
        cmbUserField1.Size = New Size(335, 18)
        cmbUserField1.TabIndex = 35
        ' 
        ' cmbUserField2
        ' 
        cmbUserField2.Dock = DockStyle.Fill
        cmbUserField2.DropDownAnimationEnabled = True
        cmbUserField2.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbUserField2.Location = New Point(435, 167)
        cmbUserField2.Name = "cmbUserField2"
        cmbUserField2.Size = New Size(335, 18)
        cmbUserField2.TabIndex = 36
        ' 
        ' cmbUserField3
        ' 
        cmbUserField3.Dock = DockStyle.Fill
        cmbUserField3.DropDownAnimationEnabled = True
        cmbUserField3.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbUserField3.Location = New Point(435, 191)
        cmbUserField3.Name = "cmbUserField3"
        cmbUserField3.Size = New Size(335, 18)
        cmbUserField3.TabIndex = 37
        ' 
        ' cmbUserField4
        ' 
        cmbUserField4.Dock = DockStyle.Fill
        cmbUserField4.DropDownAnimationEnabled = True
        cmbUserField4.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbUserField4.Location = New Point(435, 215)
        cmbUserField4.Name = "cmbUserField4"
        cmbUserField4.Size = New Size(335, 18)
        cmbUserField4.TabIndex = 38
        ' 
        ' cmbUserField5
        ' 
        cmbUserField5.Dock = DockStyle.Fill
        cmbUserField5.DropDownAnimationEnabled = True
        cmbUserField5.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        cmbUserField5.Location = New Point(435, 239)
        cmbUserField5.Name = "cmbUserField5"
        cmbUserField5.Size = New Size(335, 115)
        cmbUserField5.TabIndex = 39
        ' 
        ' lblUserField1
        ' 
        lblUserField1.Location = New Point(776, 143)
        lblUserField1.Name = "lblUserField1"
        lblUserField1.Size = New Size(69, 18)
        lblUserField1.TabIndex = 15
        lblUserField1.Text = "> UserField1"
        ' 
        ' lblUserField2
        ' 
        lblUserField2.Location = New Point(776, 167)
        lblUserField2.Name = "lblUserField2"
        lblUserField2.Size = New Size(69, 18)
        lblUserField2.TabIndex = 16
        lblUserField2.Text = "> UserField2"
        ' 
        ' lblUserField3
        ' 
        lblUserField3.Location = New Point(776, 191)
        lblUserField3.Name = "lblUserField3"
        lblUserField3.Size = New Size(69, 18)
        lblUserField3.TabIndex = 17
        lblUserField3.Text = "> UserField3"
        ' 
        ' lblUserField4
        ' 
        lblUserField4.Location = New Point(776, 215)
        lblUserField4.Name = "lblUserField4"
        lblUserField4.Size = New Size(69, 18)
        lblUserField4.TabIndex = 18
        lblUserField4.Text = "> UserField4"
        ' 
        ' lblUserField5
        ' 
        lblUserField5.Location = New Point(776, 239)
        lblUserField5.Name = "lblUserField5"
        lblUserField5.Size = New Size(69, 18)
        lblUserField5.TabIndex = 19
        lblUserField5.Text = "> UserField5"
        ' 
        ' StatusStep
        ' 
        StatusStep.Controls.Add(TableLayoutPanel18)
        StatusStep.ItemSize = New SizeF(47F, 28F)
        StatusStep.Location = New Point(10, 37)
        StatusStep.Name = "StatusStep"
        StatusStep.Size = New Size(853, 357)
        StatusStep.Text = "Status"
        ' 
        ' TableLayoutPanel18
        ' 
        TableLayoutPanel18.ColumnCount = 1
        TableLayoutPanel18.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel18.Controls.Add(TableLayoutPanel16, 0, 0)
        TableLayoutPanel18.Dock = DockStyle.Fill
        TableLayoutPanel18.Location = New Point(0, 0)
        TableLayoutPanel18.Name = "TableLayoutPanel18"
        TableLayoutPanel18.RowCount = 1
        TableLayoutPanel18.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel18.Size = New Size(853, 357)
        TableLayoutPanel18.TabIndex = 8
        ' 
        ' TableLayoutPanel16
        ' 
        TableLayoutPanel16.Anchor = AnchorStyles.None
        TableLayoutPanel16.AutoSize = True
        TableLayoutPanel16.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel16.ColumnCount = 1
        TableLayoutPanel16.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel16.Controls.Add(TableLayoutPanel17, 0, 2)
        TableLayoutPanel16.Controls.Add(ProgressBar1, 0, 0)
        TableLayoutPanel16.Location = New Point(217, 90)
        TableLayoutPanel16.Name = "TableLayoutPanel16"
        TableLayoutPanel16.RowCount = 3
        TableLayoutPanel16.RowStyles.Add(New RowStyle())
        TableLayoutPanel16.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel16.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel16.Size = New Size(419, 176)
        TableLayoutPanel16.TabIndex = 7
        ' 
        ' TableLayoutPanel17
        ' 
        TableLayoutPanel17.Anchor = AnchorStyles.Top
        TableLayoutPanel17.AutoSize = True
        TableLayoutPanel17.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel17.ColumnCount = 2
        TableLayoutPanel17.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel17.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel17.Controls.Add(lblRemoved, 1, 4)
        TableLayoutPanel17.Controls.Add(lblSubscribed, 1, 3)
        TableLayoutPanel17.Controls.Add(lblSkipped, 1, 2)
        TableLayoutPanel17.Controls.Add(lblAdded, 1, 1)
        TableLayoutPanel17.Controls.Add(RadLabel22, 0, 0)
        TableLayoutPanel17.Controls.Add(lblStatus, 1, 0)
        TableLayoutPanel17.Controls.Add(RadLabel31, 0, 4)
        TableLayoutPanel17.Controls.Add(RadLabel28, 0, 1)
        TableLayoutPanel17.Controls.Add(RadLabel30, 0, 3)
        TableLayoutPanel17.Controls.Add(RadLabel29, 0, 2)
        TableLayoutPanel17.Location = New Point(136, 53)
        TableLayoutPanel17.Name = "TableLayoutPanel17"
        TableLayoutPanel17.RowCount = 5
        TableLayoutPanel17.RowStyles.Add(New RowStyle())
        TableLayoutPanel17.RowStyles.Add(New RowStyle())
        TableLayoutPanel17.RowStyles.Add(New RowStyle())
        TableLayoutPanel17.RowStyles.Add(New RowStyle())
        TableLayoutPanel17.RowStyles.Add(New RowStyle())
        TableLayoutPanel17.Size = New Size(147, 120)
        TableLayoutPanel17.TabIndex = 8
        ' 
        ' lblRemoved
        ' 
        lblRemoved.Dock = DockStyle.Fill
        lblRemoved.Location = New Point(79, 99)
        lblRemoved.Name = "lblRemoved"
        lblRemoved.Size = New Size(65, 18)
        lblRemoved.TabIndex = 9
        lblRemoved.Text = "0"
        ' 
        ' lblSubscribed
        ' 
        lblSubscribed.Dock = DockStyle.Fill
        lblSubscribed.Location = New Point(79, 75)
        lblSubscribed.Name = "lblSubscribed"
        lblSubscribed.Size = New Size(65, 18)
        lblSubscribed.TabIndex = 9
        lblSubscribed.Text = "0"
        ' 
        ' lblSkipped
        ' 
        lblSkipped.Dock = DockStyle.Fill
        lblSkipped.Location = New Point(79, 51)
        lblSkipped.Name = "lblSkipped"
        lblSkipped.Size = New Size(65, 18)
        lblSkipped.TabIndex = 9
        lblSkipped.Text = "0"
        ' 
        ' lblAdded
        ' 
        lblAdded.Dock = DockStyle.Fill
        lblAdded.Location = New Point(79, 27)
        lblAdded.Name = "lblAdded"
        lblAdded.Size = New Size(65, 18)
        lblAdded.TabIndex = 9
        lblAdded.Text = "0"
        ' 
        ' RadLabel22
        ' 
        RadLabel22.Location = New Point(3, 3)
        RadLabel22.Name = "RadLabel22"
        RadLabel22.Size = New Size(41, 18)
        RadLabel22.TabIndex = 0
        RadLabel22.Text = "Status:"
        ' 
        ' lblStatus
        ' 
        lblStatus.Dock = DockStyle.Fill
        lblStatus.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold)
        lblStatus.Location = New Point(79, 3)
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New Size(65, 18)
        lblStatus.TabIndex = 1
        lblStatus.Text = "Waiting"
        ' 
        ' RadLabel31
        ' 
        RadLabel31.Location = New Point(3, 99)
        RadLabel31.Name = "RadLabel31"
        RadLabel31.Size = New Size(52, 18)
        RadLabel31.TabIndex = 5
        RadLabel31.Text = "Removed:"
        ' 
        ' RadLabel28
        ' 
        RadLabel28.Location = New Point(3, 27)
        RadLabel28.Name = "RadLabel28"
        RadLabel28.Size = New Size(70, 18)
        RadLabel28.TabIndex = 2
        RadLabel28.Text = "Imported: "
        ' 
        ' RadLabel30
        ' 
        RadLabel30.Location = New Point(3, 75)
        RadLabel30.Name = "RadLabel30"
        RadLabel30.Size = New Size(67, 18)
        RadLabel30.TabIndex = 4
        RadLabel30.Text = "Subscribed:"
        ' 
        ' RadLabel29
        ' 
        RadLabel29.Location = New Point(3, 51)
        RadLabel29.Name = "RadLabel29"
        RadLabel29.Size = New Size(70, 18)
        RadLabel29.TabIndex = 3
        RadLabel29.Text = "Skipped:"
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.Location = New Point(3, 3)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(413, 24)
        ProgressBar1.TabIndex = 6
        ProgressBar1.Text = "0 / 0"
        ' 
        ' ImportFromTXTFileStep
        ' 
        ImportFromTXTFileStep.Controls.Add(TableLayoutPanel15)
        ImportFromTXTFileStep.ItemSize = New SizeF(64F, 28F)
        ImportFromTXTFileStep.Location = New Point(10, 37)
        ImportFromTXTFileStep.Name = "ImportFromTXTFileStep"
        ImportFromTXTFileStep.Size = New Size(853, 438)
        ImportFromTXTFileStep.Text = "From TXT"
        ' 
        ' TableLayoutPanel15
        ' 
        TableLayoutPanel15.ColumnCount = 1
        TableLayoutPanel15.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel15.Controls.Add(TableLayoutPanel19, 0, 1)
        TableLayoutPanel15.Controls.Add(chkTXTFileSubscribeExists, 0, 4)
        TableLayoutPanel15.Dock = DockStyle.Fill
        TableLayoutPanel15.Location = New Point(0, 0)
        TableLayoutPanel15.Name = "TableLayoutPanel15"
        TableLayoutPanel15.RowCount = 5
        TableLayoutPanel15.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel15.RowStyles.Add(New RowStyle())
        TableLayoutPanel15.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel15.RowStyles.Add(New RowStyle())
        TableLayoutPanel15.RowStyles.Add(New RowStyle())
        TableLayoutPanel15.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel15.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel15.Size = New Size(853, 438)
        TableLayoutPanel15.TabIndex = 11
        ' 
        ' TableLayoutPanel19
        ' 
        TableLayoutPanel19.AutoSize = True
        TableLayoutPanel19.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel19.ColumnCount = 3
        TableLayoutPanel19.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel19.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel19.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel19.Controls.Add(RadLabel6, 0, 0)
        TableLayoutPanel19.Controls.Add(txtTXTfile, 1, 0)
        TableLayoutPanel19.Controls.Add(btnTXTfileBrowse, 2, 0)
        TableLayoutPanel19.Dock = DockStyle.Fill
        TableLayoutPanel19.Location = New Point(3, 23)
        TableLayoutPanel19.Name = "TableLayoutPanel19"
        TableLayoutPanel19.RowCount = 1
        TableLayoutPanel19.RowStyles.Add(New RowStyle())
        TableLayoutPanel19.Size = New Size(847, 34)
        TableLayoutPanel19.TabIndex = 8
        ' 
        ' RadLabel6
        ' 
        RadLabel6.Location = New Point(3, 3)
        RadLabel6.Name = "RadLabel6"
        RadLabel6.Size = New Size(26, 18)
        RadLabel6.TabIndex = 0
        RadLabel6.Text = "File:"
        ' 
        ' txtTXTfile
        ' 
        txtTXTfile.Dock = DockStyle.Fill
        txtTXTfile.Location = New Point(35, 3)
        txtTXTfile.Name = "txtTXTfile"
        txtTXTfile.Size = New Size(727, 28)
        txtTXTfile.TabIndex = 1
        ' 
        ' btnTXTfileBrowse
        ' 
        btnTXTfileBrowse.AutoSize = True
        btnTXTfileBrowse.Image = My.Resources.Resources.Folder_16
        btnTXTfileBrowse.Location = New Point(768, 3)
        btnTXTfileBrowse.Name = "btnTXTfileBrowse"
        btnTXTfileBrowse.Padding = New Padding(5)
        btnTXTfileBrowse.Size = New Size(76, 28)
        btnTXTfileBrowse.TabIndex = 2
        btnTXTfileBrowse.Text = "Browse..."
        btnTXTfileBrowse.TextImageRelation = TextImageRelation.ImageBeforeText
        ' 
        ' chkTXTFileSubscribeExists
        ' 
        chkTXTFileSubscribeExists.Location = New Point(3, 83)
        chkTXTFileSubscribeExists.Name = "chkTXTFileSubscribeExists"
        chkTXTFileSubscribeExists.Size = New Size(249, 18)
        chkTXTFileSubscribeExists.TabIndex = 7
        chkTXTFileSubscribeExists.Text = "Subscribe/renew existing contacts"
        ' 
        ' ImportFromExcelStep
        ' 
        ImportFromExcelStep.Controls.Add(TableLayoutPanel20)
        ImportFromExcelStep.ItemSize = New SizeF(70F, 28F)
        ImportFromExcelStep.Location = New Point(10, 37)
        ImportFromExcelStep.Name = "ImportFromExcelStep"
        ImportFromExcelStep.Size = New Size(853, 438)
        ImportFromExcelStep.Text = "From Excel"
        ' 
        ' TableLayoutPanel20
        ' 
        TableLayoutPanel20.ColumnCount = 1
        TableLayoutPanel20.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel20.Controls.Add(chkXLSFirstLineFields, 0, 3)
        TableLayoutPanel20.Controls.Add(TableLayoutPanel21, 0, 1)
        TableLayoutPanel20.Controls.Add(chkXLSSubscribeExists, 0, 5)
        TableLayoutPanel20.Dock = DockStyle.Fill
        TableLayoutPanel20.Location = New Point(0, 0)
        TableLayoutPanel20.Name = "TableLayoutPanel20"
        TableLayoutPanel20.RowCount = 6
        TableLayoutPanel20.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel20.RowStyles.Add(New RowStyle())
        TableLayoutPanel20.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel20.RowStyles.Add(New RowStyle())
        TableLayoutPanel20.RowStyles.Add(New RowStyle())
        TableLayoutPanel20.RowStyles.Add(New RowStyle())
        TableLayoutPanel20.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel20.Size = New Size(853, 438)
        TableLayoutPanel20.TabIndex = 11
        ' 
        ' chkXLSFirstLineFields
        ' 
        chkXLSFirstLineFields.Location = New Point(3, 83)
        chkXLSFirstLineFields.Name = "chkXLSFirstLineFields"
        chkXLSFirstLineFields.Size = New Size(235, 18)
        chkXLSFirstLineFields.TabIndex = 5
        chkXLSFirstLineFields.Text = "First row contains field names"
        ' 
        ' TableLayoutPanel21
        ' 
        TableLayoutPanel21.AutoSize = True
        TableLayoutPanel21.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel21.ColumnCount = 3
        TableLayoutPanel21.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel21.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel21.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel21.Controls.Add(RadLabel7, 0, 0)
        TableLayoutPanel21.Controls.Add(txtXLSfile, 1, 0)
        TableLayoutPanel21.Controls.Add(btnXLSFile, 2, 0)
        TableLayoutPanel21.Dock = DockStyle.Fill
        TableLayoutPanel21.Location = New Point(3, 23)
        TableLayoutPanel21.Name = "TableLayoutPanel21"
        TableLayoutPanel21.RowCount = 1
        TableLayoutPanel21.RowStyles.Add(New RowStyle())
        TableLayoutPanel21.Size = New Size(847, 34)
        TableLayoutPanel21.TabIndex = 8
        ' 
        ' RadLabel7
        ' 
        RadLabel7.Location = New Point(3, 3)
        RadLabel7.Name = "RadLabel7"
        RadLabel7.Size = New Size(26, 18)
        RadLabel7.TabIndex = 0
        RadLabel7.Text = "File:"
        ' 
        ' txtXLSfile
        ' 
        txtXLSfile.Dock = DockStyle.Fill
        txtXLSfile.Location = New Point(35, 3)
        txtXLSfile.Name = "txtXLSfile"
        txtXLSfile.Size = New Size(727, 28)
        txtXLSfile.TabIndex = 1
        ' 
        ' btnXLSFile
        ' 
        btnXLSFile.AutoSize = True
        btnXLSFile.Image = My.Resources.Resources.Folder_16
        btnXLSFile.Location = New Point(768, 3)
        btnXLSFile.Name = "btnXLSFile"
        btnXLSFile.Padding = New Padding(5)
        btnXLSFile.Size = New Size(76, 28)
        btnXLSFile.TabIndex = 2
        btnXLSFile.Text = "Browse..."
        btnXLSFile.TextImageRelation = TextImageRelation.ImageBeforeText
        ' 
        ' chkXLSSubscribeExists
        ' 
        chkXLSSubscribeExists.Location = New Point(3, 107)
        chkXLSSubscribeExists.Name = "chkXLSSubscribeExists"
        chkXLSSubscribeExists.Size = New Size(249, 18)
        chkXLSSubscribeExists.TabIndex = 7
        chkXLSSubscribeExists.Text = "Subscribe/renew existing contacts"
        ' 
        ' btnPrev
        ' 
        btnPrev.AutoSize = True
        btnPrev.Enabled = False
        btnPrev.Location = New Point(3, 3)
        btnPrev.Name = "btnPrev"
        btnPrev.Padding = New Padding(5)
        btnPrev.Size = New Size(58, 28)
        btnPrev.TabIndex = 5
        btnPrev.Text = "<< Back"
        ' 
        ' btnNext
        ' 
        btnNext.AutoSize = True
        btnNext.Location = New Point(67, 3)
        btnNext.Name = "btnNext"
        btnNext.Padding = New Padding(5)
        btnNext.Size = New Size(58, 28)
        btnNext.TabIndex = 6
        btnNext.Text = "Next >>"
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 0, 1)
        TableLayoutPanel1.Controls.Add(TabsImport, 0, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.Size = New Size(880, 532)
        TableLayoutPanel1.TabIndex = 7
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TableLayoutPanel2.AutoSize = True
        TableLayoutPanel2.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel2.Controls.Add(btnPrev, 0, 0)
        TableLayoutPanel2.Controls.Add(btnNext, 1, 0)
        TableLayoutPanel2.Location = New Point(749, 495)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel2.Size = New Size(128, 34)
        TableLayoutPanel2.TabIndex = 8
        ' 
        ' tmrInterface
        ' 
        tmrInterface.Enabled = True
        tmrInterface.Interval = 500
        ' 
        ' ImportFromZalveNoProjectStep
        ' 
        ImportFromZalveNoProjectStep.Controls.Add(TableLayoutPanel22)
        ImportFromZalveNoProjectStep.ItemSize = New SizeF(101F, 28F)
        ImportFromZalveNoProjectStep.Location = New Point(10, 37)
        ImportFromZalveNoProjectStep.Name = "ImportFromZalveNoProjectStep"
        ImportFromZalveNoProjectStep.Size = New Size(853, 438)
        ImportFromZalveNoProjectStep.Text = "From lep/lvp-File"
        ' 
        ' TableLayoutPanel22
        ' 
        TableLayoutPanel22.ColumnCount = 1
        TableLayoutPanel22.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel22.Controls.Add(TableLayoutPanel23, 0, 1)
        TableLayoutPanel22.Controls.Add(chkSubscribeRenew_LEP_LVP_File, 0, 3)
        TableLayoutPanel22.Dock = DockStyle.Fill
        TableLayoutPanel22.Location = New Point(0, 0)
        TableLayoutPanel22.Name = "TableLayoutPanel22"
        TableLayoutPanel22.RowCount = 4
        TableLayoutPanel22.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel22.RowStyles.Add(New RowStyle())
        TableLayoutPanel22.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel22.RowStyles.Add(New RowStyle())
        TableLayoutPanel22.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel22.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel22.Size = New Size(853, 438)
        TableLayoutPanel22.TabIndex = 11
        ' 
        ' TableLayoutPanel23
        ' 
        TableLayoutPanel23.AutoSize = True
        TableLayoutPanel23.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel23.ColumnCount = 3
        TableLayoutPanel23.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel23.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel23.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel23.Controls.Add(RadLabel8, 0, 0)
        TableLayoutPanel23.Controls.Add(txtLEP_LVP_File, 1, 0)
        TableLayoutPanel23.Controls.Add(btnBrowse_LEP_LVP_File, 2, 0)
        TableLayoutPanel23.Dock = DockStyle.Fill
        TableLayoutPanel23.Location = New Point(3, 23)
        TableLayoutPanel23.Name = "TableLayoutPanel23"
        TableLayoutPanel23.RowCount = 1
        TableLayoutPanel23.RowStyles.Add(New RowStyle())
        TableLayoutPanel23.Size = New Size(847, 34)
        TableLayoutPanel23.TabIndex = 8
        ' 
        ' RadLabel8
        ' 
        RadLabel8.Location = New Point(3, 3)
        RadLabel8.Name = "RadLabel8"
        RadLabel8.Size = New Size(26, 18)
        RadLabel8.TabIndex = 0
        RadLabel8.Text = "File:"
        ' 
        ' txtLEP_LVP_File
        ' 
        txtLEP_LVP_File.Dock = DockStyle.Fill
        txtLEP_LVP_File.Location = New Point(35, 3)
        txtLEP_LVP_File.Name = "txtLEP_LVP_File"
        txtLEP_LVP_File.Size = New Size(727, 28)
        txtLEP_LVP_File.TabIndex = 1
        ' 
        ' btnBrowse_LEP_LVP_File
        ' 
        btnBrowse_LEP_LVP_File.AutoSize = True
        btnBrowse_LEP_LVP_File.Image = My.Resources.Resources.Folder_16
        btnBrowse_LEP_LVP_File.Location = New Point(768, 3)
        btnBrowse_LEP_LVP_File.Name = "btnBrowse_LEP_LVP_File"
        btnBrowse_LEP_LVP_File.Padding = New Padding(5)
        btnBrowse_LEP_LVP_File.Size = New Size(76, 28)
        btnBrowse_LEP_LVP_File.TabIndex = 2
        btnBrowse_LEP_LVP_File.Text = "Browse..."
        btnBrowse_LEP_LVP_File.TextImageRelation = TextImageRelation.ImageBeforeText
        ' 
        ' chkSubscribeRenew_LEP_LVP_File
        ' 
        chkSubscribeRenew_LEP_LVP_File.Location = New Point(3, 83)
        chkSubscribeRenew_LEP_LVP_File.Name = "chkSubscribeRenew_LEP_LVP_File"
        chkSubscribeRenew_LEP_LVP_File.Size = New Size(190, 18)
        chkSubscribeRenew_LEP_LVP_File.TabIndex = 7
        chkSubscribeRenew_LEP_LVP_File.Text = "Subscribe/renew existing contacts"
        ' 
        ' FrmImport
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(880, 532)
        Controls.Add(TableLayoutPanel1)
        MinimizeBox = False
        Name = "FrmImport"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Import"
        CType(TabsImport, ComponentModel.ISupportInitialize).EndInit()
        TabsImport.ResumeLayout(False)
        WelcomeStep.ResumeLayout(False)
        TableLayoutPanel5.ResumeLayout(False)
        TableLayoutPanel5.PerformLayout()
        CType(RadGroupBox2, ComponentModel.ISupportInitialize).EndInit()
        RadGroupBox2.ResumeLayout(False)
        RadGroupBox2.PerformLayout()
        TableLayoutPanel4.ResumeLayout(False)
        TableLayoutPanel4.PerformLayout()
        CType(radioUnsubscribe, ComponentModel.ISupportInitialize).EndInit()
        CType(radioRemoveEmails, ComponentModel.ISupportInitialize).EndInit()
        CType(radioAddEmails, ComponentModel.ISupportInitialize).EndInit()
        CType(RadGroupBox1, ComponentModel.ISupportInitialize).EndInit()
        RadGroupBox1.ResumeLayout(False)
        RadGroupBox1.PerformLayout()
        TableLayoutPanel3.ResumeLayout(False)
        TableLayoutPanel3.PerformLayout()
        CType(radioFrom_LEP_LVP, ComponentModel.ISupportInitialize).EndInit()
        CType(radioFromXLS, ComponentModel.ISupportInitialize).EndInit()
        CType(radioFromTXT, ComponentModel.ISupportInitialize).EndInit()
        CType(radioFromClipboard, ComponentModel.ISupportInitialize).EndInit()
        CType(radioFromFile, ComponentModel.ISupportInitialize).EndInit()
        CType(radioFromURL, ComponentModel.ISupportInitialize).EndInit()
        ImportFromFileStep.ResumeLayout(False)
        TableLayoutPanel8.ResumeLayout(False)
        TableLayoutPanel8.PerformLayout()
        TableLayoutPanel6.ResumeLayout(False)
        TableLayoutPanel6.PerformLayout()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(txtFile, ComponentModel.ISupportInitialize).EndInit()
        CType(btnFileBrowse, ComponentModel.ISupportInitialize).EndInit()
        CType(chkFileSubscribeExists, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel7.ResumeLayout(False)
        TableLayoutPanel7.PerformLayout()
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFileTab, ComponentModel.ISupportInitialize).EndInit()
        CType(chkFileFirstLineFields, ComponentModel.ISupportInitialize).EndInit()
        ImportFromURLStep.ResumeLayout(False)
        TableLayoutPanel9.ResumeLayout(False)
        TableLayoutPanel9.PerformLayout()
        TableLayoutPanel10.ResumeLayout(False)
        TableLayoutPanel10.PerformLayout()
        CType(RadLabel3, ComponentModel.ISupportInitialize).EndInit()
        CType(txtURL, ComponentModel.ISupportInitialize).EndInit()
        CType(chkURLSubscribeExists, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel11.ResumeLayout(False)
        TableLayoutPanel11.PerformLayout()
        CType(RadLabel4, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbURLTab, ComponentModel.ISupportInitialize).EndInit()
        CType(chkURLFirstLineFields, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel12.ResumeLayout(False)
        TableLayoutPanel12.PerformLayout()
        CType(RadLabel5, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTimeout, ComponentModel.ISupportInitialize).EndInit()
        ImportFromClipboardStep.ResumeLayout(False)
        TableLayoutPanel13.ResumeLayout(False)
        TableLayoutPanel13.PerformLayout()
        CType(chkClipboardSubscribeExists, ComponentModel.ISupportInitialize).EndInit()
        LinkingStep.ResumeLayout(False)
        TableLayoutPanel14.ResumeLayout(False)
        TableLayoutPanel14.PerformLayout()
        CType(lblName, ComponentModel.ISupportInitialize).EndInit()
        CType(lblSurname, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCompany, ComponentModel.ISupportInitialize).EndInit()
        CType(lblEmail, ComponentModel.ISupportInitialize).EndInit()
        CType(lblState, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCountry, ComponentModel.ISupportInitialize).EndInit()
        CType(lblJob, ComponentModel.ISupportInitialize).EndInit()
        CType(lblDescription, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAge, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbEmail, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbName, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSurname, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCompany, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbState, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCountry, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbJob, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbDescription, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbAge, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPhone, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFax, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbWebsite, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbAddress, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbZip, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCity, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPhone, ComponentModel.ISupportInitialize).EndInit()
        CType(lblFax, ComponentModel.ISupportInitialize).EndInit()
        CType(lblWebsite, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAddress, ComponentModel.ISupportInitialize).EndInit()
        CType(lblZip, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCity, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUserField1, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUserField2, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUserField3, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUserField4, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbUserField5, ComponentModel.ISupportInitialize).EndInit()
        CType(lblUserField1, ComponentModel.ISupportInitialize).EndInit()
        CType(lblUserField2, ComponentModel.ISupportInitialize).EndInit()
        CType(lblUserField3, ComponentModel.ISupportInitialize).EndInit()
        CType(lblUserField4, ComponentModel.ISupportInitialize).EndInit()
        CType(lblUserField5, ComponentModel.ISupportInitialize).EndInit()
        StatusStep.ResumeLayout(False)
        TableLayoutPanel18.ResumeLayout(False)
        TableLayoutPanel18.PerformLayout()
        TableLayoutPanel16.ResumeLayout(False)
        TableLayoutPanel16.PerformLayout()
        TableLayoutPanel17.ResumeLayout(False)
        TableLayoutPanel17.PerformLayout()
        CType(lblRemoved, ComponentModel.ISupportInitialize).EndInit()
        CType(lblSubscribed, ComponentModel.ISupportInitialize).EndInit()
        CType(lblSkipped, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAdded, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).EndInit()
        CType(lblStatus, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel31, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel28, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel30, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel29, ComponentModel.ISupportInitialize).EndInit()
        CType(ProgressBar1, ComponentModel.ISupportInitialize).EndInit()
        ImportFromTXTFileStep.ResumeLayout(False)
        TableLayoutPanel15.ResumeLayout(False)
        TableLayoutPanel15.PerformLayout()
        TableLayoutPanel19.ResumeLayout(False)
        TableLayoutPanel19.PerformLayout()
        CType(RadLabel6, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTXTfile, ComponentModel.ISupportInitialize).EndInit()
        CType(btnTXTfileBrowse, ComponentModel.ISupportInitialize).EndInit()
        CType(chkTXTFileSubscribeExists, ComponentModel.ISupportInitialize).EndInit()
        ImportFromExcelStep.ResumeLayout(False)
        TableLayoutPanel20.ResumeLayout(False)
        TableLayoutPanel20.PerformLayout()
        CType(chkXLSFirstLineFields, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel21.ResumeLayout(False)
        TableLayoutPanel21.PerformLayout()
        CType(RadLabel7, ComponentModel.ISupportInitialize).EndInit()
        CType(txtXLSfile, ComponentModel.ISupportInitialize).EndInit()
        CType(btnXLSFile, ComponentModel.ISupportInitialize).EndInit()
        CType(chkXLSSubscribeExists, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPrev, ComponentModel.ISupportInitialize).EndInit()
        CType(btnNext, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        ImportFromZalveNoProjectStep.ResumeLayout(False)
        TableLayoutPanel22.ResumeLayout(False)
        TableLayoutPanel22.PerformLayout()
        TableLayoutPanel23.ResumeLayout(False)
        TableLayoutPanel23.PerformLayout()
        CType(RadLabel8, ComponentModel.ISupportInitialize).EndInit()
        CType(txtLEP_LVP_File, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBrowse_LEP_LVP_File, ComponentModel.ISupportInitialize).EndInit()
        CType(chkSubscribeRenew_LEP_LVP_File, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
