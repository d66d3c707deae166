''' <summary>
''' Values run without gaps from 0 to 20, so each fits a 21-slot array.
''' </summary>
Public Enum OptionKind As Integer
    Option00 = 0
    Option01 = 1
    Option02 = 2
    Option03 = 3
    Option04 = 4
    Option05 = 5
    Option06 = 6
    Option07 = 7
    Option08 = 8
    Option09 = 9
    Option10 = 10
    Option11 = 11
    Option12 = 12
    Option13 = 13
    Option14 = 14
    Option15 = 15
    Option16 = 16
    Option17 = 17
    Option18 = 18
    Option19 = 19
    Option20 = 20
End Enum
