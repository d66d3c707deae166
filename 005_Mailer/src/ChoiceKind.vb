''' <summary>
''' Three choice levels, with None as zero, the enum's default value.
''' </summary>
Friend Enum ChoiceKind As Integer
    None = 0
    Primary = 1
    Secondary = 2
End Enum
