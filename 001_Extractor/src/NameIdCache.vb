Public Class NameIdCache
    ''' <summary>
    ''' ReadOnly fixes only the reference; entries can still be added or removed.
    ''' </summary>
    Private ReadOnly _ids As Dictionary(Of String, UInteger)
End Class
