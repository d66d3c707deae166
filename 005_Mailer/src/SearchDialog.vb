' Declares the SearchDialog class, whose body defines no fields or methods.
Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports common

Public Class SearchDialog

End Class
