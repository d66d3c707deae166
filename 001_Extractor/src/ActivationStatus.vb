''' <summary>
''' Each failure code is a distinct power of two; only Success is 0.
''' </summary>
<Serializable()> _
Public Enum ActivationStatus As Integer
    Corrupted = 1
    Invalid = 2
    ''' <summary>
    ''' Members are out of numeric order, so rely on values, not declaration order.
    ''' </summary>
    RunningTimeOver = 16
    Blacklisted = 4
    MaxBuildExpired = 64
    DateExpired = 8
    BadHwid = 32
    Success = 0
End Enum
