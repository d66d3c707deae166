''' <summary>
''' Init applies the current theme and tints the layout panel with the splitter-text theme color.
''' </summary>
Public Class DestinationListForm

    Dim _myUpdating As Boolean = False

    Private Sub Init()

        Dim visualTheme = General.CurrentVisualTheme
        Me.ThemeName = visualTheme

        TableLayoutPanel1.BackColor = CType(GetColor("SplitContainer.SplitterElement.TextColor"), Drawing.Color)

    End Sub

End Class
