Friend Module ExtractorModule

    ''' <summary>
    ''' Shared across the assembly; stays Nothing until something assigns it.
    ''' </summary>
    Friend Settings As _Extractor_.ExtractorSettingsClass

End Module
