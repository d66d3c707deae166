''' <summary>
''' Values rise with priority; an unassigned field is 0, which names no member.
''' </summary>
Public Enum Priority As Integer
    Low = 1
    Medium = 2
    High = 3
End Enum
