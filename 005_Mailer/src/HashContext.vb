''' <summary>
''' Groups four private fields: two UInteger arrays, a byte buffer and a Long length counter.
''' </summary>
Public Class HashContext
    Private _state As UInteger()
    Private _words As UInteger()
    Private _buffer As Byte()
    Private _length As Long
End Class
