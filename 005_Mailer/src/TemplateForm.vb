''' <summary>
''' Init applies the current visual theme and tints the layout panel with the splitter-text theme
''' color.
''' </summary>
Public Class TemplateForm

    Private _selectedIndex As Integer
    Private _templateName As String

    Private Sub Init()


        Dim visualTheme = General.CurrentVisualTheme
        Me.ThemeName = visualTheme


        TableLayoutPanel1.BackColor = CType(GetColor("SplitContainer.SplitterElement.TextColor"), Drawing.Color)

    End Sub


End Class
