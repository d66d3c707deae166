''' <summary>
''' Lists three export formats, stored as the Integer values 0, 1 and 2.
''' </summary>
Friend Enum ExportFormat As Integer
    Standard = 0
    Alternate = 1
    Extended = 2
End Enum
