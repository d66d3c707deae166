' One part of a partial class, keeping the cookies as one private string.
Partial Public Class LoginForm
    Private cookies As String
End Class
