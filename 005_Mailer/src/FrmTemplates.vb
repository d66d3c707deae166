Imports common
Imports Telerik.WinControls.UI

''' <summary>
''' Picks a message template: the categories and templates that the settings hold. A template's
''' files lie in Templates\ID\index.html beside the program.
''' </summary>
Public Class FrmTemplates
    Inherits RadForm

    Public Property TemplatePath As String

    Friend WithEvents cmbCategory As New RadDropDownList With {.Dock = DockStyle.Top, .DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList}
    Friend WithEvents lstTemplates As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents btnOK As New RadButton With {.Dock = DockStyle.Bottom}

    Public Sub New()
        Size = New Size(400, 360)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(lstTemplates)
        Controls.Add(cmbCategory)
        Controls.Add(btnOK)
    End Sub

    Private Sub FrmTemplates_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = Translations.GetText("Template")
        btnOK.Text = "OK"
        ApplyTheme(Me)
        For Each c In If(_Settings.Settings1.Categories, New List(Of SettingsClass.CategoryClass))
            cmbCategory.Items.Add(New RadListDataItem(c.Name) With {.Tag = c})
        Next
        If cmbCategory.Items.Count > 0 Then cmbCategory.SelectedIndex = 0
    End Sub

    ''' <summary>"All categories" (ID -1) lists the templates of every category.</summary>
    Private Sub cmbCategory_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbCategory.SelectedIndexChanged
        lstTemplates.Items.Clear()
        If cmbCategory.SelectedItem Is Nothing Then Exit Sub
        Dim cat = CType(cmbCategory.SelectedItem.Tag, SettingsClass.CategoryClass)
        For Each c In _Settings.Settings1.Categories
            If (cat.ID = -1 OrElse c.ID = cat.ID) AndAlso c.Templates IsNot Nothing Then
                For Each t In c.Templates
                    lstTemplates.Items.Add(New RadListDataItem(t.Name) With {.Tag = t.ID})
                Next
            End If
        Next
        lstTemplates.DisplayMember = "Text"
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, lstTemplates.DoubleClick
        Dim t = TryCast(lstTemplates.SelectedItem, RadListDataItem)
        If t Is Nothing Then Exit Sub
        TemplatePath = Application.StartupPath & "\Templates\" & t.Tag & "\index.html"
        DialogResult = DialogResult.OK
    End Sub
End Class
