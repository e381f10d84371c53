Option Strict On
Option Explicit On

Namespace Appearance.Skins
Partial Public Class DefaultVB
    
    '''<summary>
    '''RadTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadTextBox1 As Global.Telerik.WebControls.RadTextBox
    
    '''<summary>
    '''RadNumericTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadNumericTextBox1 As Global.Telerik.WebControls.RadNumericTextBox
    
    '''<summary>
    '''RadMaskedTextBox1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadMaskedTextBox1 As Global.Telerik.WebControls.RadMaskedTextBox
    
    '''<summary>
    '''RadDateInput1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected RadDateInput1 As Global.Telerik.WebControls.RadDateInput
    
    '''<summary>
    '''RadioButtonList1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadioButtonList1 As Global.System.Web.UI.WebControls.RadioButtonList
End Class
End Namespace
