Public Class StreamState

    Private _state As UInteger()
    Private _buffer As Byte()
    Private _block As UInteger()
    ''' <summary>
    ''' Long holds counts past Integer's 2,147,483,647 limit without overflowing.
    ''' </summary>
    Private _length As Long

End Class
