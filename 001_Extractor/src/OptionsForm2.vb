Imports System.ComponentModel.DataAnnotations
Imports System.Security.Cryptography
Imports Chilkat
Imports System.Windows.Forms
Imports HtmlAgilityPack
Imports CefSharp

''' <summary>
''' Crawl-limit controls such as txtMaxDepth and txtMaxURLs are declared in the designer partial.
''' </summary>
Public Class OptionsForm2

End Class
