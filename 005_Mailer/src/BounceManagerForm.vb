' Declares BounceManagerForm with a Boolean and an Object field, importing Telerik, CefSharp,
' SQLite and HtmlAgilityPack namespaces.
Imports Telerik.WinControls.UI
Imports CefSharp.WinForms
Imports ZalveNo.sqlite
Imports ZalveNo.UserCtrl
Imports ZalveNo.c_common
Imports HtmlAgilityPack
Imports ZalveNo.common
Imports System.Data.SQLite
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports System.IO.File
Imports Telerik.WinControls.Primitives

Public Class BounceManagerForm

    Private allowClose As Boolean
    ''' <summary>
    ''' Typed as Object, so reaching its members needs a cast or late binding.
    ''' </summary>
    Private myform As Object

End Class
