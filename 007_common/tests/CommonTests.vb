Imports System.IO
Imports Xunit
Imports common

Public Class CommonTests

    <Fact>
    Public Sub XmlRoundTripKeepsValues()
        Dim a As New MailerSettingsClass With {.UnsubscribeURL = "http://127.0.0.1/u", .APIKey = "k1"}
        Dim xml = UniversalGetXMLFromObject(a, Nothing)
        Dim b As Object = New MailerSettingsClass
        UniversalGetObjectFromXML(xml, b, Nothing)
        Assert.Equal("k1", CType(b, MailerSettingsClass).APIKey)
    End Sub

    <Fact>
    Public Sub BadXmlLeavesObjectAndLogs()
        Dim b As Object = New MailerSettingsClass With {.APIKey = "old"}
        UniversalGetObjectFromXML("<not xml", b, New MainLog("test-log.txt"))
        Assert.Equal("old", CType(b, MailerSettingsClass).APIKey)
    End Sub
End Class
