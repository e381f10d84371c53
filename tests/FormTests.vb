Imports System.Text.RegularExpressions
Imports Xunit

Public Class FormTests
    ''' <summary>
    ''' Returns the postback target of the first link whose text is name, read from the encoded
    ''' __doPostBack call (&amp;#39; is the quote). With no matching link it returns "", and Post
    ''' then makes a plain submit.
    ''' </summary>
    Private Shared Function Command(ByVal page As Browser, ByVal name As String) As String
        Return Regex.Match(page.Html, "__doPostBack\(&#39;([^&]+)&#39;,&#39;&#39;\)"">" & name & "<").Groups(1).Value
    End Function

    <Fact>
    Public Sub DataGridEditsUpdatesAndCancels()
        Dim page As New Browser("/Common/DataGrid/Default.aspx")
        Assert.Contains("John Smith", page.Html)
        page.Post(Command(page, "Edit"))
        Dim f As Dictionary(Of String, String) = page.Fields()
        ' The edit row's controls share a naming prefix. Taking it from the name box lets the test
        ' build the other fields' names.
        Dim prefix As String = f.Keys.First(Function(k) k.EndsWith("nameTextBox")).Replace("nameTextBox", "")
        ' Field values are the rendered text, so a masked field reads with its literals and prompt
        ' characters.
        Assert.Equal("Mr_.", f(prefix & "titleTextBox"))
        Assert.Equal("10/10/1960", f(prefix & "birthdayPicker"))
        ' One post sends all four edited fields. The row must then show "Mrs." even though "Mrs"
        ' was posted, as the pattern below requires.
        page.Post(Command(page, "Update"), prefix & "titleTextBox", "Mrs", prefix & "nameTextBox", "Ann Lee", prefix & "birthdayPicker", "1/2/1970", prefix & "workedYears", "7")
        ' No name box in the HTML means the grid has left edit mode.
        Assert.DoesNotContain("nameTextBox", page.Html)
        Assert.Matches("Mrs\.\s*</td><td>\s*Ann Lee\s*</td><td>\s*1/2/1970\s*</td><td>\s*7\s*<", page.Html)
        page.Post(Command(page, "Edit"))
        ' Cancel with a changed name must throw the change away and keep the saved "Ann Lee".
        page.Post(Command(page, "Cancel"), prefix & "nameTextBox", "Nobody")
        Assert.DoesNotContain("Nobody", page.Html)
        Assert.Contains("Ann Lee", page.Html)
    End Sub

    <Fact>
    Public Sub OrderFormSetsTheCardMaskAndTakesTheOrder()
        Dim page As New Browser("/Common/OrderForm/Default.aspx")
        ' The card field starts as a fixed 4 followed by 15 prompt characters, which is 16
        ' positions.
        Assert.Equal("4_______________", page.Fields()("RadMaskedTextBox2"))
        page.Post("CreditCards", "CreditCards", "American Express")
        ' After American Express is picked the card field is 15 empty positions.
        Assert.Equal("_______________", page.Fields()("RadMaskedTextBox2"))
        ' Target "" together with the ButtonOrder pair submits the order through the button, and
        ' the 15 posted digits fill the new mask.
        page.Post("", "RadMaskedTextBox2", "378282246310005", "RadNumericTextBox1", "250", "ButtonOrder", "Order")
        Assert.Equal("378282246310005", page.Fields()("RadMaskedTextBox2"))
        Assert.Contains("Your order has been processed. 250 $ have been taken from your account.", page.Html)
    End Sub

    <Fact>
    Public Sub RegistrationsAddRowsForTheSession()
        Dim page As New Browser("/Common/RegistrationForm/Default.aspx")
        ' The first registration fills every field. The expected row shows the period dropped from
        ' "Dr.", the date with a midnight time, and the phone and SSN stored without their
        ' literals.
        page.Post("", "Title", "Dr.", "Radtextbox1", "Ann Lee", "BirthDate", "3/4/1980", "EmplYears", "5", "Radmaskedtextbox4", "(555) 123-4567", "SSN", "123-45-6789", "ZipCode", "10001", "Address", "1 Main St", "Button1", "Register")
        ' The second registration in the same session posts only title and name. Browser keeps the
        ' session cookie, so both rows must be listed after this post.
        page.Post("", "Title", "Mr.", "Radtextbox1", "Bob Ray", "Button1", "Register")
        Assert.Matches("<td>Dr</td><td>Ann Lee</td><td>3/4/1980 12:00:00 AM</td><td>5</td><td>5551234567</td><td>123456789</td><td>10001</td><td>1 Main St</td>", page.Html)
        Assert.Contains("<td>Mr</td><td>Bob Ray</td>", page.Html)
    End Sub

    ''' <summary>True when the validator's message shows.</summary>
    Private Shared Function Shows(ByVal page As Browser, ByVal validator As String) As Boolean
        ' Reads the validator's span and the text up to the next tag.
        Dim span As Match = Regex.Match(page.Html, "<span id=""" & validator & """[^>]*>([^<]*)<")
        ' The span counts as shown only if its opening part has neither "hidden" nor "none" and
        ' its message is not blank.
        Return span.Success AndAlso Not span.Value.Contains("hidden") AndAlso Not span.Value.Contains("none") AndAlso span.Groups(1).Value.Trim() <> ""
    End Function

    <Fact>
    Public Sub ValidationChecksEmptyRangeAndPattern()
        Dim page As New Browser("/Common/Validation/Default.aspx")
        ' An empty submit must trip all four required validators.
        page.Post("", "Button1", "Submit")
        Assert.True(Shows(page, "TextBoxRequiredFieldValidator") AndAlso Shows(page, "NumericTextBoxRequiredFieldValidator") AndAlso Shows(page, "MaskedTextBoxRequiredFieldValidator") AndAlso Shows(page, "PickerRequiredFieldValidator"))
        ' Every field now has a value, but 500, the three digits "555" and 1/1/1990 must fail the
        ' range, pattern and date-range checks.
        page.Post("", "RadTextBox1", "x", "RadNumericTextBox1", "500", "RadMaskedTextBox1", "555", "RadDateInput1", "1/1/1990", "Button1", "Submit")
        Assert.False(Shows(page, "TextBoxRequiredFieldValidator"))
        Assert.True(Shows(page, "NumericTextBoxRangeValidator") AndAlso Shows(page, "MaskedTextBoxRegularExpressionValidator") AndAlso Shows(page, "DateInputRangeValidator"))
        ' RadTextBox1 still posts "x", because Browser reposts rendered values. The valid values
        ' 50, a full ten-digit number and 6/1/2020 must clear every validator.
        page.Post("", "RadNumericTextBox1", "50", "RadMaskedTextBox1", "5551234567", "RadDateInput1", "6/1/2020", "Button1", "Submit")
        For Each validator As String In {"NumericTextBoxRangeValidator", "MaskedTextBoxRegularExpressionValidator", "DateInputRangeValidator", "TextBoxRequiredFieldValidator"}
            Assert.False(Shows(page, validator), validator)
        Next
    End Sub

    <Fact>
    Public Sub ValidationClientCheckingFollowsTheCheckBox()
        Dim page As New Browser("/Common/Validation/Default.aspx")
        ' With the check box checked, the validator's client evaluation script is rendered.
        Assert.Contains("TextBoxRequiredFieldValidator.evaluationfunction", page.Html)
        ' Nothing removes CheckBox1 from the form, as an unchecked box posts nothing. The script
        ' then disappears.
        page.Post("CheckBox1", "CheckBox1", Nothing)
        Assert.DoesNotContain("TextBoxRequiredFieldValidator.evaluationfunction", page.Html)
        page.Post("", "Button1", "Submit")
        ' Once client checking is off, the server still validates and shows the required-field
        ' message.
        Assert.True(Shows(page, "TextBoxRequiredFieldValidator"))
    End Sub
End Class
