Namespace RadMaskedTextBox.DisplayFormat
Partial Public Class DefaultVB

    '''<summary>
    '''RadMaskedTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox1 As Global.Telerik.WebControls.RadMaskedTextBox

    '''<summary>
    '''Radmaskedtextbox2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected Radmaskedtextbox2 As Global.Telerik.WebControls.RadMaskedTextBox

    '''<summary>
    '''RadDateInput1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadDateInput1 As Global.Telerik.WebControls.RadDateInput
End Class
End Namespace
