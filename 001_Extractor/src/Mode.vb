''' <summary>
''' Disabled is 0, so an unassigned Mode field defaults to Disabled.
''' </summary>
Friend Enum Mode As Integer
    Disabled = 0
    Enabled = 1
    Automatic = 2
End Enum
