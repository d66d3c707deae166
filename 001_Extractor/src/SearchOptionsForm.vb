Imports Telerik.WinControls

''' <summary>
''' The folder and file tabs are declared in the designer partial.
''' </summary>
Public Class SearchOptionsForm
    Inherits UI.RadForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
