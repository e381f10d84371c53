<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Common.OrderForm.DefaultVB" %>
<html><body><form id="form1" runat="server">
Card type: <asp:DropDownList ID="CreditCards" runat="server" AutoPostBack="true">
<asp:ListItem>Visa</asp:ListItem><asp:ListItem>MasterCard</asp:ListItem><asp:ListItem>American Express</asp:ListItem>
<asp:ListItem>Discover</asp:ListItem><asp:ListItem>JCB</asp:ListItem><asp:ListItem>Diners Club</asp:ListItem>
</asp:DropDownList><br />
Name on card: <rad:RadTextBox ID="RadTextBox1" runat="server" /><br />
Card number: <rad:RadMaskedTextBox ID="RadMaskedTextBox2" runat="server" Mask="4###############" /><br />
Security code: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="###" /><br />
Order date: <rad:RadDateInput ID="Dateinput1" runat="server" /><br />
Expiration date: <rad:RadDateInput ID="ExpirationDate" runat="server" DateFormat="MM/yyyy" /><br />
Amount: <rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" /> $<br />
<asp:Button ID="ButtonOrder" runat="server" Text="Order" />
<asp:Label ID="Label1" runat="server" />
</form></body></html>
