' Declares an empty ContactEditForm class, importing Telerik and the project's common namespaces.
Imports ZalveNo.c_common
Imports ZalveNo.common
Imports Telerik.WinControls

Public Class ContactEditForm
End Class
