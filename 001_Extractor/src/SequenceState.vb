Public Class SequenceState
    ''' <summary>
    ''' These are assignable only in a constructor, yet the list contents stay mutable.
    ''' </summary>
    Private ReadOnly _stream As StreamState
    Private ReadOnly _length As Integer
    Private ReadOnly _values As List(Of UInteger)
End Class
