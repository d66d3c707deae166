''' <summary>
''' Assigning a Structure copies _length and the _bits reference, not the array.
''' </summary>
Friend Structure BitVector
    Private ReadOnly _length As Integer
    Private ReadOnly _bits As UInteger()
    Private Shared ReadOnly Constant0 As BitVector
    Private Shared ReadOnly Constant1 As BitVector
    Private Shared ReadOnly Constant2 As BitVector
    Private Shared ReadOnly Constant3 As BitVector
End Structure
