''' <summary>
''' A mutable Structure: copies advance separately, so pass it ByRef to share position.
''' </summary>
Friend Structure BitCursor
    Private _position As Integer
    Private _current As UInteger
    Private _words As UInteger()
    Private _finished As Boolean
End Structure
