''' <summary>
''' Structure, so assignment copies all fourteen values; changing a copy leaves the original
''' unchanged.
''' </summary>
Public Structure LayoutMetrics

    Public Value1 As Integer
    Public Value2 As Integer
    Public Value3 As Integer
    Public Value4 As Integer
    Public Value5 As Integer
    Public Value6 As Integer
    Public Value7 As Integer
    Public Value8 As Integer
    Public Value9 As Integer
    Public Value10 As Integer
    Public Value11 As Integer
    Public Value12 As Integer
    Public Value13 As Integer
    Public Value14 As Integer

End Structure
