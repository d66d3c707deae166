Public Enum VerificationState As Integer
    ''' <summary>
    ''' NotChecked is zero, so an unassigned state reads as not checked.
    ''' </summary>
    NotChecked = 0
    Valid = 1
    Invalid = 2
    Temp = 3
    NotSure = 4
End Enum
