<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoveMessagesForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbDestinationList As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents radioMoveALL As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioMoveByRule As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRule3Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtRule2Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbRule1ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule1Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule2Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule3Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule2ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule3ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents txtRule1Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkAllRulesRequired As Telerik.WinControls.UI.RadCheckBox
End Class
