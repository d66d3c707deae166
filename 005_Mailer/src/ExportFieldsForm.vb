' Partial form class declaring a private list and a public list of export field entries.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class ExportFieldsForm

    Private lstFields As List(Of _Mailer_.ExportFieldsClass)
    Public ExportFields As List(Of _Mailer_.ExportFieldsClass)
End Class
