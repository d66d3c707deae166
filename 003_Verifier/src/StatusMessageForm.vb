' Declares an empty form class whose imports bring in mail, socket, Telerik UI and data namespaces
' and the program's shared modules.
Imports System.Net.Mail
Imports telerik.WinControls
Imports telerik.WinControls.UI
Imports telerik.WinControls.Data
Imports Verifier.Globals
Imports common.modGeneral
Imports common.modGeneralLog_Common
Imports Verifier.CModule
Imports Verifier.DModule
Imports System.Net.Sockets
Imports common.modGeneralDatabase
Imports common.modGeneralExport

Public Class StatusMessageForm


End Class
