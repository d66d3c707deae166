''' <summary>
''' Each reference property stays Nothing until assigned, so callers must check for Nothing
''' before use.
''' </summary>
Public Class DownloadURLResultClass
    Public Property NewURL As String
    Public Property ResponseFromServer As String
    Public Property Proxy As System.Net.WebProxy
    Public Property ResponseFromScript As String
    Public Property Cookies As System.Net.CookieCollection
    ''' <summary>
    ''' Stays Nothing when no results were set; XMLRiver_Error defaults to False, so an unset
    ''' result reads as no error.
    ''' </summary>
    Public Property XMLRiver_URLs As List(Of common.SEScrapeClass.SEResultClass)
    ''' <summary>Possible HTTP error codes, or connection errors. Highlights a problem with getting the search engine data.</summary>
    Public Property XMLRiver_Error As Boolean
    ''' <summary>May contain a specific error message for the end user to address the problem.</summary>
    Public Property XMLRiver_ErrorMsg As String
End Class

Public Class BlockDomainQueueClass

    ''' <summary>
    ''' This variable is unique to BlockDomain class only. Holds the domains that the related AddRow function is waiting for completion on
    ''' </summary>
    Private _B_Domains As List(Of String)

End Class

Friend Class DDG_Item
    Private _s_ As Integer
    Private _dc_ As Integer
End Class

Public Class KeywordSuggestionResultClass
End Class
