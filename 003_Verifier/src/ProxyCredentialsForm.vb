Partial Public Class ProxyCredentialsForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Dim at class level declares a private field, Nothing until assigned.
    ''' </summary>
    Dim Proxy As Verifier.SettingsClass.ProxyClass
End Class
