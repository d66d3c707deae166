Partial Class SplashForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer

End Class
