' Declares the ContactDetailsForm class, importing Telerik UI, System.Net.Mail and shared
' email-parsing and control helpers.
Imports Telerik.WinControls.UI
Imports System.Net.Mail
Imports common.ParseEmail
Imports Telerik.WinControls
Imports common.ControlsHelper

Public Class ContactDetailsForm


End Class
