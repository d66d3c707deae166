''' <summary>
''' Holds a read-only dictionary that maps name strings to UInteger values.
''' </summary>
Public Class NameIndex

    Private ReadOnly _indexByName As Dictionary(Of String, UInteger)

End Class
