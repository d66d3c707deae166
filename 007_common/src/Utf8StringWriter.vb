Imports System.IO

''' <summary>
''' A StringWriter that declares UTF-8, so the XML writers built on it write encoding="utf-8".
''' </summary>
Public Class Utf8StringWriter
    Inherits StringWriter

    Public Overrides ReadOnly Property Encoding As Text.Encoding
        Get
            Return Text.Encoding.UTF8
        End Get
    End Property
End Class
