''' <summary>
''' UInteger flag values: Outline (48) includes Border's bit (16), while Fill (64) is a separate
''' bit.
''' </summary>
Public Enum OptionFlags As UInteger
    Border = 16UI
    None = 0UI
    Fill = 64UI
    Outline = 48UI
End Enum
