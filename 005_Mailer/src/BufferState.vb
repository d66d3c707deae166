''' <summary>
''' Friend value type; copies share the words array but not index, value or finished.
''' </summary>
Friend Structure BufferState
    Private index As Integer
    Private value As UInteger
    Private words As UInteger()
    Private finished As Boolean
End Structure
