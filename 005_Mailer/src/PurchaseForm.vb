Imports common

Partial Public Class PurchaseForm

End Class
