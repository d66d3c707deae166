<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditContact
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtName = New Telerik.WinControls.UI.RadTextBox()
        Me.txtCompany = New Telerik.WinControls.UI.RadTextBox()
        Me.txtSurname = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.txtDescription = New Telerik.WinControls.UI.RadTextBox()
        Me.txtCountry = New Telerik.WinControls.UI.RadTextBox()
        Me.txtCity = New Telerik.WinControls.UI.RadTextBox()
        Me.txtAge = New Telerik.WinControls.UI.RadTextBox()
        Me.txtJob = New Telerik.WinControls.UI.RadTextBox()
        Me.txtState = New Telerik.WinControls.UI.RadTextBox()
        Me.txtIndex = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel16 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFax = New Telerik.WinControls.UI.RadTextBox()
        Me.txtAddress = New Telerik.WinControls.UI.RadTextBox()
        Me.txtWebsite = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPhone = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel21 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUserField2 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtUserField4 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtUserField3 = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel17 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel18 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel19 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel20 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUserField1 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtUserField5 = New Telerik.WinControls.UI.RadTextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSurname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserField2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserField4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserField3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserField5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Location = New System.Drawing.Point(473, 3)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(334, 20)
        Me.txtName.TabIndex = 1
        '
        'txtCompany
        '
        Me.txtCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCompany.Location = New System.Drawing.Point(473, 29)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(334, 20)
        Me.txtCompany.TabIndex = 3
        '
        'txtSurname
        '
        Me.txtSurname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSurname.Location = New System.Drawing.Point(62, 29)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(333, 20)
        Me.txtSurname.TabIndex = 2
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(3, 29)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(53, 18)
        Me.RadLabel5.TabIndex = 5
        Me.RadLabel5.Text = "Surname:"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(35, 18)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "Email:"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(401, 3)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(60, 18)
        Me.RadLabel3.TabIndex = 3
        Me.RadLabel3.Text = "First name:"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(401, 29)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(56, 18)
        Me.RadLabel4.TabIndex = 4
        Me.RadLabel4.Text = "Company:"
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Location = New System.Drawing.Point(62, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(333, 20)
        Me.txtEmail.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(473, 179)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(334, 20)
        Me.txtDescription.TabIndex = 13
        '
        'txtCountry
        '
        Me.txtCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCountry.Location = New System.Drawing.Point(473, 153)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(334, 20)
        Me.txtCountry.TabIndex = 11
        '
        'txtCity
        '
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCity.Location = New System.Drawing.Point(473, 127)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(334, 20)
        Me.txtCity.TabIndex = 9
        '
        'txtAge
        '
        Me.txtAge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAge.Location = New System.Drawing.Point(62, 205)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(333, 20)
        Me.txtAge.TabIndex = 14
        '
        'txtJob
        '
        Me.txtJob.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJob.Location = New System.Drawing.Point(62, 179)
        Me.txtJob.Name = "txtJob"
        Me.txtJob.Size = New System.Drawing.Size(333, 20)
        Me.txtJob.TabIndex = 12
        '
        'txtState
        '
        Me.txtState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtState.Location = New System.Drawing.Point(62, 153)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(333, 20)
        Me.txtState.TabIndex = 10
        '
        'txtIndex
        '
        Me.txtIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIndex.Location = New System.Drawing.Point(62, 127)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.Size = New System.Drawing.Size(333, 20)
        Me.txtIndex.TabIndex = 8
        '
        'RadLabel16
        '
        Me.RadLabel16.Location = New System.Drawing.Point(3, 205)
        Me.RadLabel16.Name = "RadLabel16"
        Me.RadLabel16.Size = New System.Drawing.Size(29, 18)
        Me.RadLabel16.TabIndex = 4
        Me.RadLabel16.Text = "Age:"
        '
        'RadLabel15
        '
        Me.RadLabel15.Location = New System.Drawing.Point(401, 179)
        Me.RadLabel15.Name = "RadLabel15"
        Me.RadLabel15.Size = New System.Drawing.Size(66, 18)
        Me.RadLabel15.TabIndex = 4
        Me.RadLabel15.Text = "Description:"
        '
        'RadLabel14
        '
        Me.RadLabel14.Location = New System.Drawing.Point(3, 179)
        Me.RadLabel14.Name = "RadLabel14"
        Me.RadLabel14.Size = New System.Drawing.Size(26, 18)
        Me.RadLabel14.TabIndex = 4
        Me.RadLabel14.Text = "Job:"
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(401, 153)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(48, 18)
        Me.RadLabel13.TabIndex = 4
        Me.RadLabel13.Text = "Country:"
        '
        'RadLabel12
        '
        Me.RadLabel12.Location = New System.Drawing.Point(3, 153)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(34, 18)
        Me.RadLabel12.TabIndex = 4
        Me.RadLabel12.Text = "State:"
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(401, 127)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(28, 18)
        Me.RadLabel11.TabIndex = 4
        Me.RadLabel11.Text = "City:"
        '
        'txtFax
        '
        Me.txtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFax.Location = New System.Drawing.Point(473, 75)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(334, 20)
        Me.txtFax.TabIndex = 5
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Location = New System.Drawing.Point(473, 101)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(334, 20)
        Me.txtAddress.TabIndex = 7
        '
        'txtWebsite
        '
        Me.txtWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebsite.Location = New System.Drawing.Point(62, 101)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(333, 20)
        Me.txtWebsite.TabIndex = 6
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(3, 101)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(49, 18)
        Me.RadLabel6.TabIndex = 5
        Me.RadLabel6.Text = "Website:"
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(3, 75)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel7.TabIndex = 2
        Me.RadLabel7.Text = "Phone:"
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(401, 75)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(25, 18)
        Me.RadLabel8.TabIndex = 3
        Me.RadLabel8.Text = "Fax:"
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(401, 101)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(49, 18)
        Me.RadLabel9.TabIndex = 4
        Me.RadLabel9.Text = "Address:"
        '
        'txtPhone
        '
        Me.txtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhone.Location = New System.Drawing.Point(62, 75)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(333, 20)
        Me.txtPhone.TabIndex = 4
        '
        'RadLabel10
        '
        Me.RadLabel10.Location = New System.Drawing.Point(3, 127)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(24, 18)
        Me.RadLabel10.TabIndex = 8
        Me.RadLabel10.Text = "Zip:"
        '
        'RadLabel21
        '
        Me.RadLabel21.Location = New System.Drawing.Point(3, 303)
        Me.RadLabel21.Name = "RadLabel21"
        Me.RadLabel21.Size = New System.Drawing.Size(41, 18)
        Me.RadLabel21.TabIndex = 8
        Me.RadLabel21.Text = "Field 5:"
        '
        'txtUserField2
        '
        Me.txtUserField2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserField2.Location = New System.Drawing.Point(473, 251)
        Me.txtUserField2.Name = "txtUserField2"
        Me.txtUserField2.Size = New System.Drawing.Size(334, 20)
        Me.txtUserField2.TabIndex = 16
        '
        'txtUserField4
        '
        Me.txtUserField4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserField4.Location = New System.Drawing.Point(473, 277)
        Me.txtUserField4.Name = "txtUserField4"
        Me.txtUserField4.Size = New System.Drawing.Size(334, 20)
        Me.txtUserField4.TabIndex = 18
        '
        'txtUserField3
        '
        Me.txtUserField3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserField3.Location = New System.Drawing.Point(62, 277)
        Me.txtUserField3.Name = "txtUserField3"
        Me.txtUserField3.Size = New System.Drawing.Size(333, 20)
        Me.txtUserField3.TabIndex = 17
        '
        'RadLabel17
        '
        Me.RadLabel17.Location = New System.Drawing.Point(3, 277)
        Me.RadLabel17.Name = "RadLabel17"
        Me.RadLabel17.Size = New System.Drawing.Size(41, 18)
        Me.RadLabel17.TabIndex = 5
        Me.RadLabel17.Text = "Field 3:"
        '
        'RadLabel18
        '
        Me.RadLabel18.Location = New System.Drawing.Point(3, 251)
        Me.RadLabel18.Name = "RadLabel18"
        Me.RadLabel18.Size = New System.Drawing.Size(41, 18)
        Me.RadLabel18.TabIndex = 2
        Me.RadLabel18.Text = "Field 1:"
        '
        'RadLabel19
        '
        Me.RadLabel19.Location = New System.Drawing.Point(401, 251)
        Me.RadLabel19.Name = "RadLabel19"
        Me.RadLabel19.Size = New System.Drawing.Size(41, 18)
        Me.RadLabel19.TabIndex = 3
        Me.RadLabel19.Text = "Field 2:"
        '
        'RadLabel20
        '
        Me.RadLabel20.Location = New System.Drawing.Point(401, 277)
        Me.RadLabel20.Name = "RadLabel20"
        Me.RadLabel20.Size = New System.Drawing.Size(41, 18)
        Me.RadLabel20.TabIndex = 4
        Me.RadLabel20.Text = "Field 4:"
        '
        'txtUserField1
        '
        Me.txtUserField1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserField1.Location = New System.Drawing.Point(62, 251)
        Me.txtUserField1.Name = "txtUserField1"
        Me.txtUserField1.Size = New System.Drawing.Size(333, 20)
        Me.txtUserField1.TabIndex = 15
        '
        'txtUserField5
        '
        Me.txtUserField5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserField5.Location = New System.Drawing.Point(62, 303)
        Me.txtUserField5.Name = "txtUserField5"
        Me.txtUserField5.Size = New System.Drawing.Size(333, 20)
        Me.txtUserField5.TabIndex = 19
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(816, 526)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.txtUserField5, 1, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel21, 0, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel7, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.txtUserField4, 3, 11)
        Me.TableLayoutPanel6.Controls.Add(Me.txtUserField2, 3, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel20, 2, 11)
        Me.TableLayoutPanel6.Controls.Add(Me.txtUserField3, 1, 11)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel6, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel17, 0, 11)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel12, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel14, 0, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel10, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel19, 2, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel18, 0, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel16, 0, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.txtUserField1, 1, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.txtAge, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDescription, 3, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.txtJob, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel5, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtState, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtCountry, 3, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtIndex, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.txtSurname, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtCity, 3, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel15, 2, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel13, 2, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtWebsite, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel11, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtCompany, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtPhone, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel8, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.txtName, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel9, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel4, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtEmail, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel3, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFax, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.txtAddress, 3, 4)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 13
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(810, 480)
        Me.TableLayoutPanel6.TabIndex = 6
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(705, 489)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(108, 34)
        Me.TableLayoutPanel5.TabIndex = 5
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(56, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCancel.Size = New System.Drawing.Size(49, 28)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Image = My.Resources.Resources.OK_16
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FrmEditContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 526)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.MaximizeBox = False
        Me.Name = "FrmEditContact"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit contact"
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSurname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJob, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserField2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserField4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserField3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserField5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtCompany As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtSurname As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtEmail As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtDescription As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtCountry As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtCity As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtAge As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtJob As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtState As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtIndex As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFax As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtAddress As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtWebsite As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPhone As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtUserField2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtUserField4 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtUserField3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtUserField1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtUserField5 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
End Class
