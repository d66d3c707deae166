''' <summary>
''' Tracks a scan option plus integer depth and page count, visible only within the assembly.
''' </summary>
Friend Class CrawlState
    Private _scanOption As ScanOption
    Private _depth As Integer
    Private _pageCount As Integer
End Class
