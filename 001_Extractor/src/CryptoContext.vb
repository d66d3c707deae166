Public Class CryptoContext
    Private _state As UInteger
    Private _counter As ULong
    Private _buffer As Byte()
    Private _status As ActivationStatus
    ''' <summary>
    ''' ReadOnly keeps this reference fixed once construction finishes.
    ''' </summary>
    Private ReadOnly _syncRoot As Object
    Private ReadOnly _size As Integer
    Private _position As Integer
    Private ReadOnly _data As Byte()

    Public Class CertificateState
        Private _subject As String
        Private _issuer As String
    End Class

    ''' <summary>
    ''' Adds a thumbprint; the subject and issuer fields stay private to the base.
    ''' </summary>
    Public Class ExtendedCertificateState
        Inherits CryptoContext.CertificateState

        Private _thumbprint As String
    End Class
End Class
