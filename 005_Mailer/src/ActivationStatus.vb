''' <summary>
''' Serializable integer codes for an activation outcome; the ten values run zero through nine.
''' </summary>
<Serializable()>
Public Enum ActivationStatus As Integer
    Banned = 3
    AlreadyUsed = 6
    NoConnection = 1
    Ok = 0
    BadReply = 2
    Corrupted = 4
    Expired = 8
    NotAvailable = 9
    SerialUnknown = 7
    BadCode = 5
End Enum
