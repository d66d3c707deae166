Partial Public Class PurchasePromptForm
    Inherits Telerik.WinControls.UI.RadForm

End Class
