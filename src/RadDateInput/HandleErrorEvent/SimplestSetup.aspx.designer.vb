Namespace RadDateInput.HandleErrorEvent
Partial Public Class DefaultVB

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
