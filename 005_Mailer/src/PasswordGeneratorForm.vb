Imports common
Imports c_common.ctl_list_data


Public Class PasswordGeneratorForm
#Disable Warning IDE0052 ' Remove unread private members
    Dim OldValue As String
#Enable Warning IDE0052 ' Remove unread private members
End Class
