<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Input.Examples.RadTextBox.FirstLook.DefaultVB" %>
<html><body><form id="form1" runat="server">
<rad:RadTextBox ID="RadTextBox1" runat="server" /> <asp:TextBox ID="TextBox2" runat="server" /><br />
<rad:RadTextBox ID="RadTextBox2" runat="server" /> <asp:TextBox ID="TextBox3" runat="server" /><br />
<rad:RadTextBox ID="RadTextBox3" runat="server" /> <asp:TextBox ID="TextBox4" runat="server" /><br />
Empty message: <asp:TextBox ID="TextBox1" runat="server" AutoPostBack="true" />
</form></body></html>
