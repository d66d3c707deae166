' Declares the NameEntryDialog class, importing Telerik UI and shared email-parsing and control
' helpers.
Imports Telerik.WinControls.UI
Imports common.ParseEmail
Imports Telerik.WinControls
Imports common.ControlsHelper

Public Class NameEntryDialog

End Class
