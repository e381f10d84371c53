Namespace RadMaskedTextBox.IpAddress
Partial Public Class DefaultVB

    '''<summary>
    '''RadMaskedTextBox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox2 As Global.Telerik.WebControls.RadMaskedTextBox

    '''<summary>
    '''RadMaskedTextBox5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox5 As Global.Telerik.WebControls.RadMaskedTextBox

    '''<summary>
    '''RadMaskedTextBox3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox3 As Global.Telerik.WebControls.RadMaskedTextBox

    '''<summary>
    '''RadMaskedTextBox4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox4 As Global.Telerik.WebControls.RadMaskedTextBox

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
