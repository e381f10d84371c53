Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Each test opens a fresh Browser on one example page of the running site. It then posts the page
''' back as a browser would and checks the HTML or the field values the next post would send.
''' </summary>
Public Class AppearanceTests
    <Fact>
    Public Sub SkinsListsFoldersAndAppliesThePickedOne()
        Dim page As New Browser("/Appearance/Skins/Default.aspx")
        ' Fields reads the checked radio's value, so the skin list starts on Default.
        Assert.Equal("Default", page.Fields()("RadioButtonList1"))
        Assert.Contains("value=""Dark""", page.Html)
        Assert.Contains("<img src='thumbnails/Dark.gif'", page.Html)
        ' The radio list is the event target, so the page re-renders with the Dark skin picked.
        page.Post("RadioButtonList1", "RadioButtonList1", "Dark")
        ' Each match needs the Dark stylesheet link directly before an input of class input_Dark,
        ' so a count of 4 means four inputs on the page took the picked skin.
        Assert.Equal(4, Regex.Matches(page.Html, "href=""/Skins/Dark/styles.css"" /><input class=""input_Dark""").Count)
        Assert.Equal("Dark", page.Fields()("RadioButtonList1"))
    End Sub

    <Fact>
    Public Sub NumericFirstLookRendersInCultureAndType()
        Dim page As New Browser("/Examples/RadNumericTextBox/FirstLook/SimplestSetup.aspx")
        Assert.Contains("<option value=""de-DE"">", page.Html)
        page.Post("DropDownList1", "DropDownList1", "de-DE")
        ' Picking de-DE re-renders the same number with German separators: a dot for thousands and
        ' a comma for decimals.
        Assert.Equal("1.234.567,89", page.Fields()("RadNumericTextBox1"))
        page.Post("DropDownList2", "DropDownList2", "Currency")
        ' Currency keeps the stored value and adds the euro sign after the number, as de-DE places
        ' it.
        Assert.Equal("1.234.567,89 €", page.Fields()("RadNumericTextBox1"))
        page.Post("DropDownList2", "DropDownList2", "Percent")
        ' The digits stay the same under Percent. The control divides by 100 before the P format
        ' multiplies by 100, so 1234567.89 becomes 12345.6789 and is shown again as 1.234.567,89
        ' %.
        Assert.Equal("1.234.567,89 %", page.Fields()("RadNumericTextBox1"))
    End Sub

    <Fact>
    Public Sub FormattingAppliesTheCurrencySettings()
        Dim page As New Browser("/Examples/RadNumericTextBox/Formatting/SimplestSetup.aspx")
        Assert.Equal("$1,234,567.89", page.Fields()("RadNumericTextBox1"))
        ' All the format choices go in one postback. The expected text has digits grouped in twos,
        ' a comma before three decimals and the euro sign after the number.
        page.Post("DropDownList7", "DropDownList1", "3", "DropDownList2", ",", "DropDownList3", ".", "DropDownList4", "2", "DropDownList6", "3", "DropDownList7", "€")
        Assert.Equal("1.23.45.67,891 €", page.Fields()("RadNumericTextBox1"))
    End Sub

    <Fact>
    Public Sub TextBoxFirstLookSetsTheEmptyMessage()
        Dim page As New Browser("/Input/Examples/RadTextBox/FirstLook/SimplestSetup.aspx")
        page.Post("TextBox1", "TextBox1", "Type <here>")
        ' The pattern expects an empty value and a placeholder whose "<" is encoded as &lt; while
        ' ">" stays as typed. A count of 3 means three inputs show the message.
        Assert.Equal(3, Regex.Matches(page.Html, "value="""" placeholder=""Type &lt;here>""").Count)
    End Sub

    <Fact>
    Public Sub SettingEchoesTextAndSetsButtonAndFocus()
        Dim page As New Browser("/RadTextBox/Setting/SimplestSetup.aspx")
        page.Post("RadTextBox1", "RadTextBox1", "<b>hi</b>")
        ' The posted markup is echoed HTML-encoded, so it shows as text and not as a bold tag.
        Assert.Contains("RadTextBox1.Text = &lt;b&gt;hi&lt;/b&gt;", page.Html)
        ' The pattern [^<]* keeps the match inside the input tag, so the button span must come
        ' right after the input.
        Assert.Matches("id=""RadTextBox1""[^<]*/><span class=""inputButton""", page.Html)
        page.Post("DropDownList1", "DropDownList1", "Left")
        ' Left moves the button span before the stylesheet link and the input.
        Assert.Matches("<span class=""inputButton""></span><link[^>]*><input[^>]*id=""RadTextBox1""", page.Html)
        page.Post("DropDownList1", "DropDownList1", "Right")
        Assert.Matches("id=""RadTextBox1""[^<]*/><span class=""inputButton""", page.Html)
        ' The caret-to-end focus script is already on the page before DropDownList2 is changed.
        Assert.Contains("t.setSelectionRange(t.value.length,t.value.length)", page.Html)
        page.Post("DropDownList2", "DropDownList2", "CaretToBeginning")
        Assert.Contains("t.setSelectionRange(0,0)", page.Html)
        page.Post("DropDownList2", "DropDownList2", "SelectAll")
        Assert.Contains("t.select()", page.Html)
    End Sub
End Class
