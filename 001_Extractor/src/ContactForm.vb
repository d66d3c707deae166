Imports Telerik.WinControls

''' <summary>
''' The name and email text boxes are declared in the designer partial.
''' </summary>
Public Class ContactForm
    Inherits Telerik.WinControls.UI.RadForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
