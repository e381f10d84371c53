Imports Xunit

''' <summary>
''' Tests that drive the address page through the Browser class and read the masked box's value back
''' after each post.
''' </summary>
Public Class MaskTests
    <Fact>
    Public Sub AddressKeepsTypedTextHeldToTheMask()
        Dim page As New Browser("/RadMaskedTextBox/Address/SimplestSetup.aspx")
        Assert.Contains("id=""Calendar1""", page.Html)
        Assert.Equal("____ _________", page.Fields()("RadMaskedTextBox1"))
        ' The mask has four slots, a space and then nine slots. Typed "12 Main" fills the first
        ' two slots of the first part, "Main" fills the start of the second part, and prompt
        ' underscores fill the rest.
        page.Post("", "RadMaskedTextBox1", "12 Main")
        Assert.Equal("12__ Main_____", page.Fields()("RadMaskedTextBox1"))
        ' A second post that sets no fields must still show the same value, so the masked value
        ' has to survive a postback on which nothing is submitted for it.
        page.Post("")
        Assert.Equal("12__ Main_____", page.Fields()("RadMaskedTextBox1"))
    End Sub
End Class

Public Class ServerSideTests
    <Fact>
    Public Sub AccessingValueLogsEachChange()
        Dim page As New Browser("/Programming/ServerSide/AccessingValue/Default.aspx")
        page.Post("RadTextBox1", "RadTextBox1", "<i>x</i>")
        ' The typed markup is expected back as encoded text, not as live HTML.
        Assert.Contains("RadTextBox1 has changed to &lt;i&gt;x&lt;/i&gt;", page.Html)
        page.Post("RadNumericTextBox1", "RadNumericTextBox1", "12.5")
        Assert.Contains("RadNumericTextBox1 value has changed to 12.5.", page.Html)
        page.Post("RadMaskedTextBox1", "RadMaskedTextBox1", "555")
        ' Typing "555" into the phone mask shows the four text forms side by side. Literals appear
        ' with or without prompt underscores, and the trailing empty slots are dropped from
        ' TextWithLiterals.
        Assert.Contains("Text: 555<br />TextWithPrompt: 555_______<br />TextWithLiterals: (555) -<br />TextWithPromptAndLiterals: (555) ___-____.", page.Html)
        page.Post("RadDateInput1", "RadDateInput1", "1/2/2027")
        Assert.Contains("RadDateInput1 value has changed to 1/2/2027 12:00:00 AM.", page.Html)
        page.Post("RadDateInput1", "RadDateInput1", "")
        Assert.Contains("RadDateInput1 value has changed to empty value.", page.Html)
    End Sub

    <Fact>
    Public Sub ProgrammaticMaskBuildsStopsAndResets()
        Dim page As New Browser("/Programming/ServerSide/ProgrammaticMask/SimplestSetup.aspx")
        ' The literal "<" is added first, so the finished mask has to escape it.
        page.Post("", "LiteralTextBox", "<", "Button1", "Add")
        page.Post("RadioButtonList1", "RadioButtonList1", "Digit")
        ' After Digit is chosen, the page no longer renders the literal input.
        Assert.DoesNotContain("LiteralTextBox", page.Html)
        page.Post("", "Button1", "Add")
        page.Post("RadioButtonList1", "RadioButtonList1", "Range")
        ' A lower bound of 9 above an upper bound of 3 must trip the compare validator, and no
        ' range part may be added.
        page.Post("", "LowerTextBox", "9", "UpperTextBox", "3", "Button1", "Add")
        Assert.Matches("id=""CompareValidator1""[^>]*>The lower", page.Html)
        Assert.DoesNotContain("Range Part was added", page.Html)
        page.Post("", "LowerTextBox", "1", "UpperTextBox", "12", "Button1", "Add")
        page.Post("RadioButtonList1", "RadioButtonList1", "Enumeration")
        page.Post("", "EnumTextBox", "am" & vbCrLf & "pm", "Button1", "Add")
        Assert.Contains("Enumeration Part was added.", page.Html)
        ' The expected mask is an escaped "<" literal, one digit, the range 1..12 and the am|pm
        ' enumeration, all HTML-encoded in the label.
        Assert.Contains("id=""Label2"">\&lt;#&lt;1..12&gt;&lt;am|pm&gt;</span>", page.Html)
        ' "<712pm" matches each part in order: the literal, the digit 7, the range value 12 and
        ' "pm".
        page.Post("", "RadMaskedTextBox1", "<712pm")
        Assert.Equal("<712pm", page.Fields()("RadMaskedTextBox1"))
        page.Post("", "Button2", "Reset")
        Assert.Contains("Mask was reset.", page.Html)
        Assert.Equal("", page.Fields()("RadMaskedTextBox1"))
    End Sub

    <Fact>
    Public Sub DateInputTakesDatesOnly()
        Dim page As New Browser("/RadDateInput/HandleErrorEvent/SimplestSetup.aspx")
        page.Post("", "RadDateInput1", "12/25/2026")
        ' The posted field reads back in year-month-day form, whatever format was typed.
        Assert.Equal("2026-12-25", page.Fields()("RadDateInput1"))
        page.Post("", "RadDateInput1", "no date")
        ' Text that does not parse as a date leaves the field empty.
        Assert.Equal("", page.Fields()("RadDateInput1"))
    End Sub

    <Fact>
    Public Sub DatePickerRendersInCultureAndFormat()
        Dim page As New Browser("/RadDatePicker/FirstLook/Default.aspx")
        page.Post("DropDownList1", "DropDownList1", "de-DE")
        ' The German culture gives the day.month.year order.
        Assert.Equal("15.12.2026", page.Fields()("picker"))
        ' Format "D" switches to the long German date, including the weekday name.
        page.Post("Dropdownlist2", "Dropdownlist2", "D")
        Assert.Equal("Dienstag, 15. Dezember 2026", page.Fields()("picker"))
        page.Post("", "picker", "", "SubmitButton", "Submit")
        Assert.Matches("id=""PickerRequiredFieldValidator""[^>]*color:Red;"">Enter a date", page.Html)
    End Sub

    <Fact>
    Public Sub DisplayFormatRendersMasksAndFormat()
        Dim page As New Browser("/RadMaskedTextBox/DisplayFormat/SimplestSetup.aspx")
        page.Post("", "RadMaskedTextBox1", "5551234567", "Radmaskedtextbox2", "123456789", "RadDateInput1", "3/4/2026")
        Assert.Equal("(555) 123-4567", page.Fields()("RadMaskedTextBox1"))
        Assert.Equal("123-45-6789", page.Fields()("Radmaskedtextbox2"))
        Assert.Equal("04 March 2026", page.Fields()("RadDateInput1"))
    End Sub

    <Fact>
    Public Sub IpAddressKeepsPartsInRange()
        Dim page As New Browser("/RadMaskedTextBox/IpAddress/SimplestSetup.aspx")
        page.Post("", "RadMaskedTextBox1", "192.168.0.10", "RadMaskedTextBox2", "255.300.0.0")
        ' Each octet fills a three-slot part. "0" takes one slot and "__" pads the rest, so "0__"
        ' results.
        Assert.Equal("192.168.0__.10_", page.Fields()("RadMaskedTextBox1"))
        ' 300 is out of range for an octet, so the second part stays as prompts only.
        Assert.Equal("255.___.0__.0__", page.Fields()("RadMaskedTextBox2"))
    End Sub

    <Fact>
    Public Sub ShowHintFollowsTheCheckBox()
        Dim page As New Browser("/RadMaskedTextBox/ShowHint/SimplestSetup.aspx")
        page.Post("CheckBox1", "CheckBox1", "on")
        Assert.Contains("<span class=""hint"">(###) ###-####</span>", page.Html)
        ' Posting the box with no value unchecks it, and the hint span disappears.
        page.Post("CheckBox1", "CheckBox1", Nothing)
        Assert.DoesNotContain("class=""hint""", page.Html)
    End Sub
End Class
