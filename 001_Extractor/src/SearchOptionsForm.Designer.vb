<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SearchOptionsForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents TabFolder As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TabFiles As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkSubfolders As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnFolderBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnFileBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Tabs = New Telerik.WinControls.UI.RadPageView()
        Me.TabFolder = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFolder = New Telerik.WinControls.UI.RadTextBox()
        Me.btnFolderBrowse = New Telerik.WinControls.UI.RadButton()
        Me.chkSubfolders = New Telerik.WinControls.UI.RadCheckBox()
        Me.TabFiles = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.btnFileBrowse = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.Tabs, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabFolder)
        Me.Tabs.Controls.Add(Me.TabFiles)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Name = "Tabs"
        Me.TabFolder.Controls.Add(Me.TableLayoutPanel3)
        Me.TabFolder.Name = "TabFolder"
        Me.TabFolder.Text = "Folder"
        Me.TabFiles.Controls.Add(Me.TableLayoutPanel4)
        Me.TabFiles.Name = "TabFiles"
        Me.TabFiles.Text = "File"
        '
        'TableLayoutPanel3: folder
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFolder, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFolderBrowse, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.chkSubfolders, 0, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.RadLabel1.AutoSize = True
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Folder:"
        Me.txtFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFolder.Name = "txtFolder"
        Me.btnFolderBrowse.Name = "btnFolderBrowse"
        Me.btnFolderBrowse.Size = New System.Drawing.Size(90, 26)
        Me.btnFolderBrowse.Text = "Browse..."
        Me.chkSubfolders.AutoSize = True
        Me.chkSubfolders.Name = "chkSubfolders"
        Me.chkSubfolders.Text = "Include subfolders"
        '
        'TableLayoutPanel4: file
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtFile, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.btnFileBrowse, 1, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.RadLabel2.AutoSize = True
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "File:"
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFile.Name = "txtFile"
        Me.btnFileBrowse.Name = "btnFileBrowse"
        Me.btnFileBrowse.Size = New System.Drawing.Size(90, 26)
        Me.btnFileBrowse.Text = "Browse..."
        '
        'TableLayoutPanel2: buttons
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.Controls.Add(Me.btnHelp, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(90, 26)
        Me.btnHelp.Text = "Help"
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 26)
        Me.btnOK.Text = "OK"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 26)
        Me.btnCancel.Text = "Cancel"
        '
        'SearchOptionsForm
        '
        Me.ClientSize = New System.Drawing.Size(440, 220)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "SearchOptionsForm"
        Me.Text = "Search in files and folders"
        Me.ResumeLayout(False)
    End Sub
End Class
