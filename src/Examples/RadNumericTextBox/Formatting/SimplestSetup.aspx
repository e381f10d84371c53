<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Examples.RadNumericTextBox.Formatting.DefaultVB" %>
<html><body><form id="form1" runat="server">
<rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" Type="Currency" Value="1234567.891" /><br />
Decimal digits: <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="true"><asp:ListItem>2</asp:ListItem><asp:ListItem>0</asp:ListItem><asp:ListItem>1</asp:ListItem><asp:ListItem>3</asp:ListItem><asp:ListItem>4</asp:ListItem>
</asp:DropDownList><br />
Decimal separator: <asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="true"><asp:ListItem>.</asp:ListItem><asp:ListItem>,</asp:ListItem>
</asp:DropDownList><br />
Group separator: <asp:DropDownList ID="DropDownList3" runat="server" AutoPostBack="true"><asp:ListItem>,</asp:ListItem><asp:ListItem>.</asp:ListItem><asp:ListItem>'</asp:ListItem>
</asp:DropDownList><br />
Group size: <asp:DropDownList ID="DropDownList4" runat="server" AutoPostBack="true"><asp:ListItem>3</asp:ListItem><asp:ListItem>2</asp:ListItem><asp:ListItem>4</asp:ListItem>
</asp:DropDownList><br />
Negative pattern: <asp:DropDownList ID="DropDownList5" runat="server" AutoPostBack="true"><asp:ListItem>0</asp:ListItem><asp:ListItem>1</asp:ListItem><asp:ListItem>2</asp:ListItem><asp:ListItem>5</asp:ListItem><asp:ListItem>8</asp:ListItem>
</asp:DropDownList><br />
Positive pattern: <asp:DropDownList ID="DropDownList6" runat="server" AutoPostBack="true"><asp:ListItem>0</asp:ListItem><asp:ListItem>1</asp:ListItem><asp:ListItem>2</asp:ListItem><asp:ListItem>3</asp:ListItem>
</asp:DropDownList><br />
Symbol: <asp:DropDownList ID="DropDownList7" runat="server" AutoPostBack="true"><asp:ListItem>$</asp:ListItem><asp:ListItem>€</asp:ListItem><asp:ListItem>£</asp:ListItem><asp:ListItem>¥</asp:ListItem>
</asp:DropDownList><br />
</form></body></html>
