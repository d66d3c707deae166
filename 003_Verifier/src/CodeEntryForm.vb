Partial Public Class CodeEntryForm
    Inherits Telerik.WinControls.UI.RadForm

End Class
