Friend Enum ProcessingMode As Integer
    ''' <summary>
    ''' Zero is the enum default, so unset fields read as None.
    ''' </summary>
    None = 0
    Primary = 1
    Secondary = 2
    Tertiary = 3
End Enum
