' Adds four instance fields to Main, a counter, a timestamp and two flags; only _isLoaded is
' visible outside the class, within the assembly.
Partial Class Main

    Private _counter As Integer
    Private _lastTime As DateTime
    Friend _isLoaded As Boolean
    Private _isPending As Boolean

End Class
