' Shows how the server reads the values of four input controls after a postback. Each control's
' TextChanged handler builds a message about the new value and writes it into the logger label.
' Each handler replaces the label text instead of appending. When several values change in one
' postback, only the message of the handler that runs last remains.
Imports Telerik.WebControls
Namespace Programming.ServerSide.AccessingValue
Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

#Region "Web Form Designer generated code"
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

    Protected TextBox1 As System.Web.UI.WebControls.TextBox

    Protected WithEvents RadNumericTextBox1 As Telerik.WebControls.RadNumericTextBox
    Protected WithEvents RadDateInput1 As Telerik.WebControls.RadDateInput

    Protected logger As System.Web.UI.WebControls.Label

    Private Sub RadTextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadTextBox1.TextChanged
        ' The typed text is HTML-encoded before it goes into the label, which renders markup; the
        ' ID is used as is.
        Dim message As String = RadTextBox1.ID + " has changed to " + System.Web.HttpUtility.HtmlEncode(RadTextBox1.Text)
        logger.Text = message
    End Sub

    Private Sub RadNumericTextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadNumericTextBox1.TextChanged
        Dim message As String = RadNumericTextBox1.ID + " value has changed to " + System.Web.HttpUtility.HtmlEncode(RadNumericTextBox1.Text) + "."
        logger.Text = message
    End Sub

    Private Sub RadDateInput1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadDateInput1.TextChanged
        Dim message As String = RadDateInput1.ID + " value has changed to "
        ' IsEmpty is checked first so an empty input is reported as such rather than formatting an
        ' unset date.
        If Me.RadDateInput1.IsEmpty Then
            message += "empty value"
        Else
            message += Me.RadDateInput1.SelectedDate.ToString()
        End If
        logger.Text = message + "."
    End Sub

    Private Sub RadMaskedTextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadMaskedTextBox1.TextChanged
        ' Lists four forms of the same input, which differ in whether prompt characters and the
        ' mask's literal characters are included; each is encoded, while the line breaks are kept
        ' as markup.
        Dim message As String = RadMaskedTextBox1.ID + " values has changed to: " +
            "<br />Text: " + System.Web.HttpUtility.HtmlEncode(RadMaskedTextBox1.Text) +
            "<br />TextWithPrompt: " + System.Web.HttpUtility.HtmlEncode(RadMaskedTextBox1.TextWithPrompt) +
            "<br />TextWithLiterals: " + System.Web.HttpUtility.HtmlEncode(RadMaskedTextBox1.TextWithLiterals) +
            "<br />TextWithPromptAndLiterals: " + System.Web.HttpUtility.HtmlEncode(RadMaskedTextBox1.TextWithPromptAndLiterals) + "."

        logger.Text = message
    End Sub

    ''' <summary>
    ''' WithEvents on these fields is required for the Handles clauses above to attach the
    ''' TextChanged handlers.
    ''' </summary>
    Protected WithEvents RadMaskedTextBox1 As Telerik.WebControls.RadMaskedTextBox
    Protected WithEvents RadTextBox1 As Telerik.WebControls.RadTextBox
End Class
End Namespace
