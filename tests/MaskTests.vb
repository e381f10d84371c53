Imports Xunit

Public Class MaskTests
    <Fact>
    Public Sub AddressKeepsTypedTextHeldToTheMask()
        Dim page As New Browser("/RadMaskedTextBox/Address/SimplestSetup.aspx")
        Assert.Contains("id=""Calendar1""", page.Html)
        Assert.Equal("____ _________", page.Fields()("RadMaskedTextBox1"))
        page.Post("", "RadMaskedTextBox1", "12 Main")
        Assert.Equal("12__ Main_____", page.Fields()("RadMaskedTextBox1"))
        page.Post("")
        Assert.Equal("12__ Main_____", page.Fields()("RadMaskedTextBox1"))
    End Sub
End Class
