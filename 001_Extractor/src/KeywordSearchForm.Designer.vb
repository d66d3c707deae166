<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeywordSearchForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents LWResults As Telerik.WinControls.UI.RadGridView
    Friend WithEvents txtKeywords As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbLanguage As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbCountry As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents btnAddAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.TableLayoutPanel2 = New TableLayoutPanel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtKeywords = New Telerik.WinControls.UI.RadTextBox()
        Me.TableLayoutPanel3 = New TableLayoutPanel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbLanguage = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbCountry = New Telerik.WinControls.UI.RadDropDownList()
        Me.TableLayoutPanel4 = New TableLayoutPanel()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.LWResults = New Telerik.WinControls.UI.RadGridView()
        Me.TableLayoutPanel5 = New TableLayoutPanel()
        Me.btnAddAll = New Telerik.WinControls.UI.RadButton()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LWResults, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 5)
        Me.TableLayoutPanel1.Dock = DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        For i As Integer = 0 To 5
            Me.TableLayoutPanel1.RowStyles.Add(If(i = 4, New RowStyle(SizeType.Percent, 100.0!), New RowStyle()))
        Next
        '
        'TableLayoutPanel2: keywords
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtKeywords, 1, 0)
        Me.TableLayoutPanel2.Dock = DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.RadLabel2.AutoSize = True
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Keywords:"
        Me.txtKeywords.Dock = DockStyle.Fill
        Me.txtKeywords.Name = "txtKeywords"
        '
        'TableLayoutPanel3: language and country
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbLanguage, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel4, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbCountry, 3, 0)
        Me.TableLayoutPanel3.Dock = DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.RadLabel3.AutoSize = True
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Language:"
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New Size(160, 24)
        Me.RadLabel4.AutoSize = True
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Text = "Country:"
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Size = New Size(160, 24)
        '
        'TableLayoutPanel4: search
        '
        Me.TableLayoutPanel4.Anchor = AnchorStyles.Right
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.Controls.Add(Me.btnSearch, 0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New Size(110, 26)
        Me.btnSearch.Text = "Search"
        '
        Me.RadLabel1.AutoSize = True
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Results:"
        Me.LWResults.Dock = DockStyle.Fill
        Me.LWResults.Name = "LWResults"
        '
        'TableLayoutPanel5: results buttons
        '
        Me.TableLayoutPanel5.Anchor = AnchorStyles.Right
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.Controls.Add(Me.btnAddAll, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnClear, 1, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New Size(110, 26)
        Me.btnAddAll.Text = "Add all"
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New Size(110, 26)
        Me.btnClear.Text = "Clear"
        '
        'KeywordSearchForm
        '
        Me.ClientSize = New Size(560, 440)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "KeywordSearchForm"
        Me.Text = "Keyword search"
        Me.ResumeLayout(False)
    End Sub
End Class
