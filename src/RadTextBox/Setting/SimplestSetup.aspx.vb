' Sets a text box's properties from server events. Its TextChanged event echoes the new text to a
' label. One drop-down sets which side its buttons sit on, and another sets where the caret or
' selection goes when the box gets focus.
Imports Telerik.WebControls
Imports Telerik
Imports Telerik.QuickStart

Namespace RadTextBox.Setting
Partial Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Overrides Sub OnInit(ByVal e As EventArgs)
        '
        ' CODEGEN: This call is required by the ASP.NET Web Form Designer.
        '
        InitializeComponent()
        MyBase.OnInit(e)
    End Sub

    '
    ' Required method for Designer support - do not modify
    ' the contents of this method with the code editor.
    '
    Private Sub InitializeComponent()

    End Sub

    Private Sub RadTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadTextBox1.TextChanged
        ' HtmlEncode keeps typed characters such as < or & shown literally in the label instead of
        ' being parsed as markup.
        Label1.Text = "TextChanged (server event): RadTextBox1.Text = " + Me.Server.HtmlEncode(RadTextBox1.Text)
    End Sub

    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        ' Compares against the enum's name, "Left". Every other value, including unexpected ones,
        ' falls through to Right.
        If DropDownList1.SelectedItem.Value = InputButtonsPosition.Left.ToString() Then
            RadTextBox1.ButtonsPosition = InputButtonsPosition.Left
        Else
            RadTextBox1.ButtonsPosition = InputButtonsPosition.Right
        End If
    End Sub

    Private Sub DropDownList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList2.SelectedIndexChanged
        ' A value matching none of the three cases leaves SelectionOnFocus unchanged.
        Select Case Me.DropDownList2.SelectedItem.Value
            Case "CaretToEnd"
                RadTextBox1.SelectionOnFocus = SelectionOnFocus.CaretToEnd
            Case "CaretToBeginning"
                RadTextBox1.SelectionOnFocus = SelectionOnFocus.CaretToBeginning
            Case "SelectAll"
                RadTextBox1.SelectionOnFocus = SelectionOnFocus.SelectAll
        End Select
    End Sub

End Class
End Namespace
