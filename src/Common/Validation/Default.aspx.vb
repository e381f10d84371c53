' Demonstrates validators on input controls, with a check box that decides whether validation also
' runs in the browser. CheckBox1's CheckedChanged handler copies its checked state into
' EnableClientScript of all seven declared validators. With it off, the checks run only on the
' server after the page posts back. The handler runs on the postback that reports the change, so
' the new setting shows on the page sent back.
Namespace Common.Validation

Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

#Region " Web Form Designer Generated Code "
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

    Protected Overrides Sub OnInit(ByVal e As EventArgs)
        '
        'CODEGEN: This call is required by the ASP.NET Web Form Designer.
        '
        InitializeComponent()
        MyBase.OnInit(e)
    End Sub

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    Private Sub InitializeComponent()

    End Sub
#End Region

    ''' <summary>
    ''' Any validator added to the page must also be listed here, or it keeps its markup setting
    ''' regardless of the check box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged

        Me.MaskedTextBoxRequiredFieldValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.DateInputRangeValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.PickerRequiredFieldValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.TextBoxRequiredFieldValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.NumericTextBoxRequiredFieldValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.MaskedTextBoxRegularExpressionValidator.EnableClientScript = Me.CheckBox1.Checked
        Me.NumericTextBoxRangeValidator.EnableClientScript = Me.CheckBox1.Checked

    End Sub

    ''' <summary>
    ''' WithEvents is needed for the Handles clause on CheckBox1_CheckedChanged.
    ''' </summary>
    Protected WithEvents CheckBox1 As System.Web.UI.WebControls.CheckBox
    Protected Button1 As System.Web.UI.WebControls.Button
    Protected RadTextBox1 As Telerik.WebControls.RadTextBox
    Protected TextBoxRequiredFieldValidator As System.Web.UI.WebControls.RequiredFieldValidator
    Protected RadNumericTextBox1 As Telerik.WebControls.RadNumericTextBox
    Protected NumericTextBoxRequiredFieldValidator As System.Web.UI.WebControls.RequiredFieldValidator
    Protected MaskedTextBoxRequiredFieldValidator As System.Web.UI.WebControls.RequiredFieldValidator
    Protected MaskedTextBoxRegularExpressionValidator As System.Web.UI.WebControls.RegularExpressionValidator
    Protected RadDateInput1 As Telerik.WebControls.RadDateInput
    Protected DateInputRangeValidator As System.Web.UI.WebControls.RangeValidator
    Protected PickerRequiredFieldValidator As System.Web.UI.WebControls.RequiredFieldValidator
    Protected NumericTextBoxRangeValidator As System.Web.UI.WebControls.RangeValidator
    Protected RadMaskedTextBox1 As Telerik.WebControls.RadMaskedTextBox
End Class
End Namespace
