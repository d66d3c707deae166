Public Class DataSource
    ''' <summary>
    ''' ReadOnly: assignable only in a constructor; list contents can still change.
    ''' </summary>
    Private ReadOnly _values As List(Of UInteger)
    Private ReadOnly _digest As MessageDigest
    Private ReadOnly _size As Integer
End Class
