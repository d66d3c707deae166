''' <summary>
''' Holds a UInteger-to-UInteger dictionary together with one fixed default UInteger id.
''' </summary>
Public Class IdMapping

    Private ReadOnly _defaultId As UInteger
    Private ReadOnly _map As Dictionary(Of UInteger, UInteger)

End Class
