Imports HtmlAgilityPack
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI

''' <summary>
''' Pairs with the designer partial, which declares this form's controls.
''' </summary>
Public Class CharacterOptionsForm

    Private RawString As String

End Class
