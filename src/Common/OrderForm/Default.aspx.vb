' Order form where the card-number mask follows the chosen card type, and ordering echoes the
' entered amount. Choosing an entry in CreditCards sets RadMaskedTextBox2's mask from
' creditCardMasks at the same position. The list items and the array must therefore stay in the
' same order. The Order button writes a confirmation with the amount from RadNumericTextBox1 into
' Label1.
Namespace Common.OrderForm
Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

#Region " Web Form Designer Generated Code "

#End Region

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

    Protected RadMaskedTextBox2 As Telerik.WebControls.RadMaskedTextBox
    Protected ExpirationDate As Telerik.WebControls.RadDateInput

    ''' <summary>
    ''' In these masks each # takes one digit, &lt;a|b&gt; accepts one of the listed values and
    ''' &lt;51..55&gt; a number in that range.
    ''' </summary>
    Private creditCardMasks() As String = New String() {"4###############",
        "<51..55>#############",
        "<34|37>#############",
        "6011############",
        "<3|1800|2131>##############",
        "<300|301|302|303|304|305|36|38>############"}

    Private Sub CreditCards_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditCards.SelectedIndexChanged
        ' The selected position indexes the array directly, so it must lie between 0 and 5.
        Me.RadMaskedTextBox2.Mask = Me.creditCardMasks(Me.CreditCards.SelectedIndex)
    End Sub

    Protected Dateinput1 As Telerik.WebControls.RadDateInput
    Protected RadMaskedTextBox1 As Telerik.WebControls.RadMaskedTextBox

    Protected WithEvents ButtonOrder As System.Web.UI.WebControls.Button

    Private Sub ButtonOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOrder.Click
        ' The amount is HTML-encoded because Label1 renders its text as markup.
        Label1.Text = "Your order has been processed. " + System.Web.HttpUtility.HtmlEncode(RadNumericTextBox1.Text) + " $ have been taken from your account."
    End Sub

    Protected WithEvents CreditCards As System.Web.UI.WebControls.DropDownList
    Protected Label1 As System.Web.UI.WebControls.Label
    Protected RadNumericTextBox1 As Telerik.WebControls.RadNumericTextBox
    Protected RadTextBox1 As Telerik.WebControls.RadTextBox
End Class
End Namespace
