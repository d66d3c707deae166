' Imports the Telerik WinControls namespace for PurchaseForm, which declares no members of its own
' here.
Imports Telerik.WinControls

Public Class PurchaseForm
End Class
