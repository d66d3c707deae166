Imports Telerik.WinControls

''' <summary>
''' Its controls, including cmbSearch and both buttons, are declared in the designer partial.
''' </summary>
Public Class SearchDialog

End Class
