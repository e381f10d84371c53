<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadMaskedTextBox.ShowHint.DefaultVB" %>
<html><body><form id="form1" runat="server">
Phone: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="(###) ###-####" /><br />
<asp:CheckBox ID="CheckBox1" runat="server" AutoPostBack="true" Text="Show the hint" />
</form></body></html>
