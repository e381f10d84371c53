' Fills a drop-down with every specific culture on first load and applies its selected culture to
' a numeric text box on each load and whenever the selection changes. A second drop-down switches
' the same box between number, percent and currency display.
Imports Telerik.WebControls
Imports System.Globalization


Namespace Examples.RadNumericTextBox.FirstLook
Partial Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If (Not IsPostBack) Then
            Dim culture As CultureInfo
            ' SpecificCultures returns only region-bound cultures such as "en-US", so each item's
            ' value is a name the CultureInfo constructor below accepts, while the English name is
            ' the visible text.
            For Each culture In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
                Me.DropDownList1.Items.Add(New ListItem(culture.EnglishName, culture.Name))
            Next culture
        End If

        ' Runs on postbacks too, so the box's culture is reapplied from the list's current
        ' selection; on first load nothing is chosen yet and the DropDownList reports its first
        ' item.
        Me.RadNumericTextBox1.Culture = New CultureInfo(Me.DropDownList1.SelectedItem.Value)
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

    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        Me.RadNumericTextBox1.Culture = New CultureInfo(Me.DropDownList1.SelectedItem.Value)
    End Sub

    Private Sub DropDownList2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList2.SelectedIndexChanged
        ' Any value other than these three leaves Type as it was.
        Select Case Me.DropDownList2.SelectedItem.Value
            Case "Number"
                Me.RadNumericTextBox1.Type = NumericType.Number
            Case "Percent"
                Me.RadNumericTextBox1.Type = NumericType.Percent
            Case "Currency"
                Me.RadNumericTextBox1.Type = NumericType.Currency
        End Select
    End Sub
End Class
End Namespace
