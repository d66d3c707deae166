''' <summary>
''' Keeps a base ID and a map between unsigned integer IDs. Both fields are read-only, so they can
''' be assigned only during construction.
''' </summary>
Public Class IdMapper
    Private ReadOnly baseId As UInteger
    Private ReadOnly idMap As Dictionary(Of UInteger, UInteger)
End Class
