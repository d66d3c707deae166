Imports Telerik.WinControls

Partial Public Class SplashForm
    Inherits Telerik.WinControls.UI.RadForm

End Class
