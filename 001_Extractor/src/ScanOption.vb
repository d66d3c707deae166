''' <summary>
''' Friend enumeration of four options, valued zero through three in order.
''' </summary>
Friend Enum ScanOption As Integer
    First = 0
    Second = 1
    Third = 2
    Fourth = 3
End Enum
