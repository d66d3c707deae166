' One part of a partial class, adding a private Boolean field named loaded.
Partial Public Class CrawlOptionsForm2
    Private loaded As Boolean
End Class
