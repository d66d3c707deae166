Imports c_common.ctl_list_data

Partial Public Class SplashForm

End Class
