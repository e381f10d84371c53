<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Programming.ServerSide.ProgrammaticMask.DefaultVB" %>
<html><body><form id="form1" runat="server">
Part: <asp:RadioButtonList ID="RadioButtonList1" runat="server" AutoPostBack="true" RepeatDirection="Horizontal">
<asp:ListItem Selected="True">Literal</asp:ListItem>
<asp:ListItem>Range</asp:ListItem><asp:ListItem>Digit</asp:ListItem><asp:ListItem>Uppercase</asp:ListItem><asp:ListItem>Lowercase</asp:ListItem><asp:ListItem>Enumeration</asp:ListItem>
</asp:RadioButtonList>
<asp:Panel ID="LiteralPanel" runat="server">Text: <asp:TextBox ID="LiteralTextBox" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="LiteralTextBox" ErrorMessage="Enter the text." /></asp:Panel>
<asp:Panel ID="RangePanel" runat="server" Visible="false">From <asp:TextBox ID="LowerTextBox" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="LowerTextBox" ErrorMessage="Enter the lower limit." />
to <asp:TextBox ID="UpperTextBox" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="UpperTextBox" ErrorMessage="Enter the upper limit." />
<asp:CompareValidator ID="CompareValidator1" runat="server" ControlToValidate="LowerTextBox" ControlToCompare="UpperTextBox" Operator="LessThanEqual" Type="Integer" ErrorMessage="The lower limit must be whole and not above the upper one." /></asp:Panel>
<asp:Panel ID="EnumPanel" runat="server" Visible="false">Items, one a line: <asp:TextBox ID="EnumTextBox" runat="server" TextMode="MultiLine" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator4" runat="server" ControlToValidate="EnumTextBox" ErrorMessage="Enter the items." /></asp:Panel>
<asp:Button ID="Button1" runat="server" Text="Add" /> <asp:Button ID="Button2" runat="server" Text="Reset" CausesValidation="false" /><br />
<asp:Label ID="Label1" runat="server" /><br />
Mask: <asp:Label ID="Label2" runat="server" Text="(empty)" /><br />
<rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" />
</form></body></html>
