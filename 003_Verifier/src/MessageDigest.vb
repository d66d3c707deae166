''' <summary>
''' The type of DataSource's digest field; no code reads or sets its members.
''' </summary>
Public Class MessageDigest
End Class
