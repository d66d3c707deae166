''' <summary>
''' A search engine's results, as the vendor's server returns them.
''' </summary>
<Runtime.Serialization.DataContract([Namespace]:="Z")>
Public Class SEScrapeClass

    <Runtime.Serialization.DataContract([Namespace]:="Z")>
    Public Class SEResultClass
    End Class
End Class
