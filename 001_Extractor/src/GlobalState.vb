''' <summary>
''' Shares a string list and integer limit assembly-wide, plus a nested class of private flags.
''' </summary>
Module GlobalState

    Friend _recentUrls As List(Of String)
    Friend _recentLimit As Integer

    Friend Class FlagSet
        Private _isActive As Boolean
        Private _isPending As Boolean
        Private _count As Integer
    End Class

End Module
