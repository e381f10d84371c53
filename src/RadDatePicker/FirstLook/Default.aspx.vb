Namespace RadDatePicker.FirstLook
Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

#Region "Web Form Designer generated code"
    ''' <summary>
    ''' InitializeComponent runs before the base OnInit so that any designer wiring is in place
    ''' before Init handlers fire.
    ''' </summary>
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
    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        ' Each item's Value must be a culture name that CultureInfo accepts. An unknown name
        ' throws here instead of leaving the picker's culture as it was.
        Me.picker.Culture = New System.Globalization.CultureInfo(DropDownList1.Items(DropDownList1.SelectedIndex).Value)
    End Sub

    Private Sub Dropdownlist2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dropdownlist2.SelectedIndexChanged
        ' Only the date format changes, taken directly from the item's Value. The culture chosen
        ' in the first list stays in effect.
        Me.picker.DateFormat = Me.Dropdownlist2.Items(Me.Dropdownlist2.SelectedIndex).Value
    End Sub

    Protected picker As Telerik.WebControls.RadDateInput
    Protected PickerRangeValidator As System.Web.UI.WebControls.RangeValidator
    Protected SubmitButton As System.Web.UI.WebControls.Button
    Protected CheckBox1 As System.Web.UI.WebControls.CheckBox
    Protected CheckBox2 As System.Web.UI.WebControls.CheckBox
    Protected RadioButtonList1 As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents DropDownList1 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents Dropdownlist2 As System.Web.UI.WebControls.DropDownList
    Protected PickerRequiredFieldValidator As System.Web.UI.WebControls.RequiredFieldValidator
End Class
End Namespace
