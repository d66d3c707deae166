''' <summary>
''' The Extractor's settings (ExtractorModule.Settings, AppState._settings), with the nested types
''' that the forms and the project's queue name.
''' </summary>
Public Class ExtractorSettingsClass

    ''' <summary>One search-and-replace rule of the settings' pre-processing tab.</summary>
    Public Class PreProcessingClass
    End Class

    Public Class ProxyClass
    End Class

    ''' <summary>The search engine source that a queue item or a domain came from.</summary>
    Public Enum EngineTypeClass
        XMLRiver = 0
        DDG = 1
    End Enum

    Public Class MailBoxClass

        ''' <summary>The mailbox's protocol, POP3 or IMAP.</summary>
        Public Enum MailBoxProtocolClass
            POP3 = 0
            IMAP = 1
        End Enum

    End Class

End Class
