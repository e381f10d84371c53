Namespace RadMaskedTextBox.Address
Partial Public Class DefaultVB

    '''<summary>
    '''Calendar1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected Calendar1 As Global.System.Web.UI.WebControls.Calendar

    '''<summary>
    '''RadMaskedTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox1 As Global.Telerik.WebControls.RadMaskedTextBox
End Class
End Namespace
