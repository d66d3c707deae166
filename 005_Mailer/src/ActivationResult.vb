''' <summary>
''' Serializable integer codes for an activation outcome, where Ok is 0 and every other code is
''' nonzero.
''' </summary>
<Serializable()> _
Public Enum ActivationResult As Integer
    NotAvailable = 9
    BadReply = 2
    SerialUnknown = 7
    NoConnection = 1
    Expired = 8
    BadCode = 5
    Banned = 3
    Ok = 0
    AlreadyUsed = 6
    Corrupted = 4
End Enum
