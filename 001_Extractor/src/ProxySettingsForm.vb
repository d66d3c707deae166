Imports _Extractor_.ExtractorSettingsClass
Imports common.System.Enum

Public Class ProxySettingsForm
    ''' <summary>
    ''' Holds the proxy settings this form works with, typed as the proxy class nested in the
    ''' extractor settings class.
    ''' </summary>
    Dim _Proxy As _Extractor_.ExtractorSettingsClass.ProxyClass


End Class
