''' <summary>
''' Serializable Integer status codes where Success is zero and each failure value is a distinct
''' power of two.
''' </summary>
<Serializable>
Public Enum LicenseStatus As Integer
    Corrupted = 1
    Invalid = 2
    MaxBuildExpired = 64
    RunningTimeOver = 16
    DateExpired = 8
    Success = 0
    Blacklisted = 4
    BadHwid = 32
End Enum
