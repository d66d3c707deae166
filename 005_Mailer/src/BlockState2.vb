''' <summary>
''' Holds only private storage: two UInteger arrays, a byte buffer and a Long count.
''' </summary>
Public Class BlockState2
    Private state As UInteger()
    Private block As UInteger()
    Private buffer As Byte()
    Private byteCount As Long
End Class
