Imports common.System.Enum

Public Class DIALOG_NEED_FOLLOW_FOLLOWERS_
    ''' <summary>
    ''' Keeps one private integer count, the only state this class declares.
    ''' </summary>
    Private _typeCount As Integer


End Class
