' A Telerik RadForm whose constructor only builds the designer layout, leaving its four fields
' unassigned.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Public Class KeywordSearchForm
    Inherits UI.RadForm

    Dim TB_CustomPage_Box As Telerik.WinControls.UI.RadTextBox
    ''' <summary>
    ''' Both dictionaries map strings to strings and stay Nothing, since the constructor assigns
    ''' neither.
    ''' </summary>
    Dim CountriesList As Dictionary(Of String, String)
    Dim LanguagesList As Dictionary(Of String, String)
    Dim SearchResults As List(Of _Extractor_.KeywordSuggestionResultClass)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


    End Sub

End Class
