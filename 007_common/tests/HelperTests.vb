Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports Xunit
Imports common

Public Class HelperTests

    Private Shared Function CsvFields(text As String) As List(Of String)
        Dim fields As New List(Of String)
        GetCSVFields(New TextFieldParser(New StringReader(text)), ",", fields, New MainLog("test-log.txt"))
        Return fields
    End Function

    <Fact>
    Public Sub CsvFieldsComeFromHeaderAndBlanksFillFromLaterRows()
        Assert.Equal({"x,y", "2", "c"}, CsvFields("""x,y"",,c" & vbCrLf & "1,2,3"))
    End Sub

    <Fact>
    Public Sub CsvMalformedRowKeepsFieldsReadBefore()
        Assert.Equal({"a", "b"}, CsvFields("a,b" & vbCrLf & """bad""x,1"))
    End Sub

    <Fact>
    Public Sub GetTextReturnsKeyTheTableLacks()
        LoadLanguage(1)
        Assert.Equal("NoSuchKey", Translations.GetText("NoSuchKey"))
    End Sub

    <Fact>
    Public Sub FormatFileSizePicksUnit()
        Assert.Equal({"999 B", "2 Kb", "3 Mb", "5 Gb"},
                     {FormatFileSize(999), FormatFileSize(2000), FormatFileSize(3000000), FormatFileSize(5000000000)})
    End Sub

    <Fact>
    Public Sub UrlAndTextHelpers()
        Assert.Equal("www.example.com", GetDomainOnlyFromURL("http://www.example.com/a?b=1"))
        Assert.Equal("", GetDomainOnlyFromURL("not a url"))
        Assert.Equal("x", GetBetween2("<b>x</b>", "<b>", "</b>"))
        Assert.Equal("", GetBetween2("<b>x</b>", "<i>", "</i>"))
        ' An empty second delimiter takes the rest of the text.
        Assert.Equal("x</b>", GetBetween2("<b>x</b>", "<b>", ""))
        Assert.Equal("x</b>", GetBetweenCompareText("<B>x</b>", "<b>", ""))
        Assert.Equal("/a?b=1", GetStartsFrom("http://h/a?b=1", "//h"))
        Assert.Equal("", GetStartsFrom("abc", "z"))
    End Sub
End Class
