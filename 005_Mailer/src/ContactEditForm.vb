' Init applies the current theme, tints the layout panel and restyles the contact tab strip.
Imports Telerik.WinControls.UI

Public Class ContactEditForm

    Private Sub Init()

        Me.ThemeName = General.CurrentVisualTheme

        TableLayoutPanel1.BackColor = CType(GetColor("SplitContainer.SplitterElement.TextColor"), Drawing.Color)


        TabSingleContact.TextAlignment = ContentAlignment.MiddleCenter
        TabMultiple.TextAlignment = ContentAlignment.MiddleCenter

        ' StripButtons can only be reached after casting the view element to the strip element.
        CType(TabsContact.ViewElement, RadPageViewStripElement).StripButtons = StripViewButtons.None

    End Sub

End Class
