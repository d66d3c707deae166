''' <summary>
''' Holds a length and an array of UInteger words, plus four shared read-only instances of the same
''' type.
''' </summary>
Friend Structure BitSet

    Private ReadOnly _length As Integer
    Private ReadOnly _bits As UInteger()
    Private Shared ReadOnly _empty As BitSet
    Private Shared ReadOnly _full As BitSet
    Private Shared ReadOnly _preset1 As BitSet
    Private Shared ReadOnly _preset2 As BitSet

End Structure
