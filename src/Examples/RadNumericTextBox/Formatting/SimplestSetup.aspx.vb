' Builds a currency format from seven drop-downs and assigns it as the culture of a numeric text
' box. The first load and any list change both go through ApplyCurrencyFormat. That method reads
' all seven selections each time, so the box always reflects their combination rather than only
' the list that changed.
Imports System.Globalization
Imports Telerik.WebControls


Namespace Examples.RadNumericTextBox.Formatting
Partial Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If (Not IsPostBack) Then
            ' Runs only on first load; on later postbacks the format is rebuilt only by the change
            ' handler.
            ApplyCurrencyFormat()
        End If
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

    ''' <summary>
    ''' One handler serves all seven lists, and any change rebuilds the whole format rather than
    ''' patching a single property.
    ''' </summary>
    Private Sub SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList6.SelectedIndexChanged, _
    DropDownList5.SelectedIndexChanged, DropDownList4.SelectedIndexChanged, _
    DropDownList3.SelectedIndexChanged, DropDownList2.SelectedIndexChanged, DropDownList1.SelectedIndexChanged, _
    DropDownList7.SelectedIndexChanged
        ApplyCurrencyFormat()
    End Sub

    Private Sub ApplyCurrencyFormat()
        ' A CultureInfo created from a name is writable, so its NumberFormat can be edited; en-us
        ' supplies the non-currency settings.
        Dim culture As New CultureInfo("en-us")
        ' Int32.Parse throws on non-integer text, and the NumberFormatInfo setters throw
        ' ArgumentOutOfRangeException for values outside their ranges, such as a positive pattern
        ' above 3.
        culture.NumberFormat.CurrencyDecimalDigits = Int32.Parse(Me.DropDownList1.SelectedItem.Value)
        culture.NumberFormat.CurrencyDecimalSeparator = Me.DropDownList2.SelectedItem.Value
        culture.NumberFormat.CurrencyGroupSeparator = Me.DropDownList3.SelectedItem.Value
        ' A one-element array repeats that group size across the whole integer part. With size 2
        ' and a "," separator, 1234567 shows as 1,23,45,67.
        culture.NumberFormat.CurrencyGroupSizes = New Int32() {Int32.Parse(Me.DropDownList4.SelectedItem.Value)}
        culture.NumberFormat.CurrencyNegativePattern = Int32.Parse(Me.DropDownList5.SelectedItem.Value)
        culture.NumberFormat.CurrencyPositivePattern = Int32.Parse(Me.DropDownList6.SelectedItem.Value)
        culture.NumberFormat.CurrencySymbol = Me.DropDownList7.SelectedItem.Value
        ' Assigned only after every property is set, so the box never receives a half-built
        ' format.
        Me.RadNumericTextBox1.Culture = culture
    End Sub

End Class
End Namespace
