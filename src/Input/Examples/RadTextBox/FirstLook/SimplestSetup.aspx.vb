Namespace Input.Examples.RadTextBox.FirstLook
Partial Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub

    Protected Overrides Sub OnInit(ByVal e As EventArgs)
        '
        ' CODEGEN: This call is required by the ASP.NET Web Form Designer.
        '
        InitializeComponent()
        ' InitializeComponent runs before the base OnInit, so anything it sets up is in place when
        ' the Init event is raised.
        MyBase.OnInit(e)
    End Sub

    '
    ' Required method for Designer support - do not modify
    ' the contents of this method with the code editor.
    '
    Private Sub InitializeComponent()

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The same message goes to all three boxes on each change.
        RadTextBox1.EmptyMessage = TextBox1.Text
        RadTextBox2.EmptyMessage = TextBox1.Text
        RadTextBox3.EmptyMessage = TextBox1.Text
    End Sub

End Class
End Namespace
