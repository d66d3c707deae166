Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI

''' <summary>
''' All controls and layout for this form come from the designer partial.
''' </summary>
Public Class FilterDialog
   Inherits Telerik.WinControls.UI.RadForm

   ''' <summary>
   ''' initialize the form
   ''' </summary>
   ''' <remarks></remarks>
   Public Sub New()

      ' This call is required by the designer.
      InitializeComponent()

   End Sub

End Class
