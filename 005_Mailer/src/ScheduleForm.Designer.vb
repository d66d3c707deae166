<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.TableLayoutPanel2 = New TableLayoutPanel()
        Me.TableLayoutPanel3 = New TableLayoutPanel()
        Me.TableLayoutPanel4 = New TableLayoutPanel()
        Me.TableLayoutPanel5 = New TableLayoutPanel()
        Me.TableLayoutPanel6 = New TableLayoutPanel()
        Me.TableLayoutPanel7 = New TableLayoutPanel()
        Me.TableLayoutPanel8 = New TableLayoutPanel()
        Me.TableLayoutPanel9 = New TableLayoutPanel()
        Me.TableLayoutPanel10 = New TableLayoutPanel()
        Me.btnOK = New Telerik.WinControls.UI.RadButton() With {.Text = "OK", .Name = "btnOK"}
        Me.btnCancel = New Telerik.WinControls.UI.RadButton() With {.Text = "Cancel", .Name = "btnCancel"}
        Me.dtDate = New Telerik.WinControls.UI.RadDateTimePicker() With {.Format = DateTimePickerFormat.Short, .Width = 110}
        Me.dtTime = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dtTime2 = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dtTime3 = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dtTime4 = New Telerik.WinControls.UI.RadDateTimePicker()
        For Each dt In {Me.dtTime, Me.dtTime2, Me.dtTime3, Me.dtTime4}
            dt.Format = DateTimePickerFormat.Custom
            dt.CustomFormat = "HH:mm"
            dt.ShowUpDown = True
            dt.Width = 70
        Next
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel() With {.Text = "Message:"}
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel() With {.Text = "Recipients:"}
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel() With {.Text = "SMTP:"}
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel() With {.Text = "Only new subscribers:"}
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.lblMessage = New Telerik.WinControls.UI.RadLabel()
        Me.lblRecipients = New Telerik.WinControls.UI.RadLabel()
        Me.lblProfile = New Telerik.WinControls.UI.RadLabel()
        Me.radioOnceOnly = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Only once", .Name = "radioOnceOnly"}
        Me.radioEveryDay = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Every day at", .Name = "radioEveryDay"}
        Me.radioEveryWeek = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Weekly, day of week", .Name = "radioEveryWeek"}
        Me.radioEveryMonth = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Monthly, day of month", .Name = "radioEveryMonth"}
        Me.radioEveryXMinutes = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Every", .Name = "radioEveryXMinutes"}
        Me.radioEveryXHours = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Every", .Name = "radioEveryXHours"}
        Me.radioEveryXDays = New Telerik.WinControls.UI.RadRadioButton() With {.Text = "Every", .Name = "radioEveryXDays"}
        Me.cmbDayOfWeek = New Telerik.WinControls.UI.RadDropDownList() With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
        Me.cmbDayOfMonth = New Telerik.WinControls.UI.RadDropDownList() With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 60}
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel() With {.Text = "Time:"}
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel() With {.Text = "Time:"}
        Me.txtXMinutes = New Telerik.WinControls.UI.RadTextBox() With {.Width = 50}
        Me.txtXHours = New Telerik.WinControls.UI.RadTextBox() With {.Width = 50}
        Me.txtXDays = New Telerik.WinControls.UI.RadTextBox() With {.Width = 50}
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel() With {.Text = "minutes"}
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel() With {.Text = "hours"}
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel() With {.Text = "days"}
        Me.txtReports = New Telerik.WinControls.UI.RadTextBox() With {.Multiline = True, .ReadOnly = True, .Height = 60, .Width = 440}
        Me.SuspendLayout()
        AddRow(Me.TableLayoutPanel4, Me.RadLabel1, Me.lblMessage)
        AddRow(Me.TableLayoutPanel4, Me.RadLabel2, Me.lblRecipients)
        AddRow(Me.TableLayoutPanel4, Me.RadLabel3, Me.lblProfile)
        AddRow(Me.TableLayoutPanel4, Me.RadLabel4, Me.RadLabel5)
        AddRow(Me.TableLayoutPanel5, Me.radioOnceOnly, Me.dtDate, Me.dtTime)
        AddRow(Me.TableLayoutPanel3, Me.radioEveryDay, Me.dtTime2)
        AddRow(Me.TableLayoutPanel6, Me.radioEveryWeek, Me.cmbDayOfWeek, Me.RadLabel6, Me.dtTime3)
        AddRow(Me.TableLayoutPanel7, Me.radioEveryMonth, Me.cmbDayOfMonth, Me.RadLabel7, Me.dtTime4)
        AddRow(Me.TableLayoutPanel8, Me.radioEveryXMinutes, Me.txtXMinutes, Me.RadLabel8)
        AddRow(Me.TableLayoutPanel9, Me.radioEveryXHours, Me.txtXHours, Me.RadLabel9)
        AddRow(Me.TableLayoutPanel10, Me.radioEveryXDays, Me.txtXDays, Me.RadLabel10)
        AddRow(Me.TableLayoutPanel2, Me.btnOK, Me.btnCancel)
        For Each c As Control In {Me.TableLayoutPanel4, Me.TableLayoutPanel5, Me.TableLayoutPanel3, Me.TableLayoutPanel6, Me.TableLayoutPanel7, Me.TableLayoutPanel8, Me.TableLayoutPanel9, Me.TableLayoutPanel10, Me.txtReports, Me.TableLayoutPanel2}
            AddRow(Me.TableLayoutPanel1, c)
        Next
        Me.TableLayoutPanel1.Dock = DockStyle.Fill
        Me.TableLayoutPanel1.Padding = New Padding(10)
        Me.ClientSize = New System.Drawing.Size(480, 480)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScheduleForm"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Schedule"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Puts the controls in a new row of Panel, one column each.</summary>
    Private Shared Sub AddRow(Panel As TableLayoutPanel, ParamArray Items() As Control)
        Panel.AutoSize = True
        Panel.ColumnCount = Math.Max(Panel.ColumnCount, Items.Length)
        Panel.RowCount = Panel.Controls.Count \ Panel.ColumnCount + 1
        For i = 0 To Items.Length - 1
            Items(i).Anchor = AnchorStyles.Left
            If TypeOf Items(i) Is Label OrElse TypeOf Items(i) Is RadioButton Then Items(i).AutoSize = True
            Panel.Controls.Add(Items(i), i, Panel.RowCount - 1)
        Next
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents dtDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtTime As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMessage As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRecipients As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblProfile As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents radioEveryXDays As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXDays As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents dtTime4 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDayOfMonth As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents radioEveryMonth As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents radioEveryXHours As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXHours As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents dtTime3 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents radioEveryWeek As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents cmbDayOfWeek As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents radioEveryXMinutes As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtXMinutes As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents dtTime2 As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents radioEveryDay As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents radioOnceOnly As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtReports As Telerik.WinControls.UI.RadTextBox
End Class
