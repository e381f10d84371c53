' Lets the user build a masked text box's mask piece by piece. A radio list picks the part kind
' and shows the panel holding that kind's inputs. Button1 appends one part of that kind after
' those already in MaskParts and shows the resulting mask string. Button2 removes all parts.
' SelectedPart is the shared lookup both the radio handler and Button1 use to read the chosen
' kind.
Imports Telerik.WebControls
Imports System.Text.RegularExpressions

Namespace Programming.ServerSide.ProgrammaticMask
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

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' When any validator on the page failed, the handler leaves the mask, labels and inputs
        ' unchanged.
        If (Not Page.IsValid) Then
            Return
        End If

        Dim maskPartName As String = SelectedPart()

        Select Case maskPartName
            Case "Literal"
                Dim part As New LiteralMaskPart()
                part.Text = LiteralTextBox.Text
                RadMaskedTextBox1.MaskParts.Add(part)
            Case "Range"
                Dim part As New NumericRangeMaskPart()
                ' Convert.ToInt32 throws FormatException on non-numeric text. Entering "1" and
                ' "12" sets limits 1 and 12.
                part.LowerLimit = Convert.ToInt32(LowerTextBox.Text)
                part.UpperLimit = Convert.ToInt32(UpperTextBox.Text)
                RadMaskedTextBox1.MaskParts.Add(part)
            Case "Digit"
                Dim part As New DigitMaskPart()
                RadMaskedTextBox1.MaskParts.Add(part)
            Case "Uppercase"
                Dim part As New UpperMaskPart()
                RadMaskedTextBox1.MaskParts.Add(part)
            Case "Lowercase"
                Dim part As New LowerMaskPart()
                RadMaskedTextBox1.MaskParts.Add(part)
            Case "Enumeration"
                Dim part As New EnumerationMaskPart()

                ' Let's split our multiline TextBox values
                Dim arrItems As String() = Regex.Split(EnumTextBox.Text, ControlChars.NewLine)
                Dim item As String
                For Each item In arrItems
                    part.Items.Add(item)
                Next item
                RadMaskedTextBox1.MaskParts.Add(part)
        End Select

        ' Uses the radio value even if no case matched and nothing was added.
        Label1.Text = maskPartName + " Part was added."
        ' The mask string is HTML-encoded so characters such as < show as text instead of being
        ' parsed as markup.
        Label2.Text = Me.Server.HtmlEncode(RadMaskedTextBox1.Mask)

        ' Clears every input so the next part starts from empty fields, whichever kind it is.
        EnumTextBox.Text = ""
        LowerTextBox.Text = ""
        UpperTextBox.Text = ""
        LiteralTextBox.Text = ""
    End Sub

    Private Function SelectedPart() As String

        ' Needs a selection; with SelectedIndex at -1 the indexer throws.
        Return RadioButtonList1.Items(RadioButtonList1.SelectedIndex).Value

    End Function


    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged

        Dim maskPartName As String = SelectedPart()
        ' At most one panel is visible. Digit, Uppercase and Lowercase take no input, so all three
        ' panels hide for them.
        LiteralPanel.Visible = (maskPartName = "Literal")
        RangePanel.Visible = (maskPartName = "Range")
        EnumPanel.Visible = (maskPartName = "Enumeration")
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Removes every part at once; the labels are reset to match the empty mask.
        RadMaskedTextBox1.MaskParts.Clear()
        Label1.Text = "Mask was reset."
        Label2.Text = "(empty)"
    End Sub

End Class
End Namespace
