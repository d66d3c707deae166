' Defines a serializable record whose public fields hold a user name, an e-mail, raw user bytes,
' expiry and maximum-build dates, a running-time count and a LicenseStatus value. The class has no
' methods, so code that uses it reads and writes these fields directly.
Imports System.Data.SQLite
Imports System.Net.WebRequestMethods
Imports Zoople.HTMLEditControl
Imports MimeKit
Imports System.Web
Imports HtmlAgilityPack
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Net.Sockets
Imports SharpSpin
Imports System.Management
Imports common
Imports common.common
Imports common.Auth
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms
Imports Aspose.Cells
Imports Telerik.Reporting
Imports Telerik.Reporting.Drawing
Imports Microsoft.VisualBasic.FileIO
Imports System.Text.RegularExpressions.Regex

''' <summary>
''' A runtime serializer writes every field of this type, so renaming a field or changing its type
''' changes the serialized form.
''' </summary>
<Serializable()>
Public Class LicenseRecord
    Public UserName As String
    Public EMail As String
    Public UserData As Byte()
    Public Expires As Date
    Public MaxBuild As Date
    Public RunningTime As Integer
    Public State As LicenseStatus
End Class
