' Declares the InsertLinkDialog class, whose body defines no fields or methods.
Imports Telerik.WinControls.UI

Public Class InsertLinkDialog
End Class
