Imports System.Net.Mail
Imports System.Management
Imports System.IO.Path
Imports System.Web
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Security.Cryptography
Imports System.Data.SQLite
Imports Telerik.Reporting

Partial Public Class SplashScreen


End Class
