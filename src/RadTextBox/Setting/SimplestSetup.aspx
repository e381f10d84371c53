<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadTextBox.Setting.DefaultVB" %>
<html><body><form id="form1" runat="server">
<rad:RadTextBox ID="RadTextBox1" runat="server" AutoPostBack="true" ButtonsPosition="Right" SelectionOnFocus="CaretToEnd" /><br />
Button: <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="true"><asp:ListItem>Right</asp:ListItem><asp:ListItem>Left</asp:ListItem></asp:DropDownList>
On focus: <asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="true">
<asp:ListItem>CaretToEnd</asp:ListItem><asp:ListItem>CaretToBeginning</asp:ListItem><asp:ListItem>SelectAll</asp:ListItem>
</asp:DropDownList><br />
<asp:Label ID="Label1" runat="server" />
</form></body></html>
