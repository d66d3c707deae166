Partial Public Class ProxySettingsForm
    Inherits Telerik.WinControls.UI.RadForm

End Class
