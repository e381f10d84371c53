<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Examples.RadNumericTextBox.FirstLook.DefaultVB" %>
<html><body><form id="form1" runat="server">
<rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" Value="1234567.89" /><br />
Culture: <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="true" />
Type: <asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="true">
<asp:ListItem>Number</asp:ListItem><asp:ListItem>Percent</asp:ListItem><asp:ListItem>Currency</asp:ListItem>
</asp:DropDownList>
</form></body></html>
