' Declares an empty form class and imports the shared logging module's members.
Imports common.modGeneralLog_Common

Public Class AboutForm


End Class
