' Declares a single private Boolean field, IsOK, on this partial form class.
Imports common
Imports c_common.ctl_list_data
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Localization


Partial Public Class DestinationPickerForm
    Dim IsOK As Boolean


End Class
