<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Appearance.Skins.DefaultVB" %>
<html><body><form id="form1" runat="server">
<rad:RadTextBox ID="RadTextBox1" runat="server" SkinsPath="~/Skins" Skin="Default" Text="Text" />
<rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" Value="1234.5" />
<rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="(###) ###-####" />
<rad:RadDateInput ID="RadDateInput1" runat="server" SelectedDate="2026-12-15" />
<asp:RadioButtonList ID="RadioButtonList1" runat="server" AutoPostBack="true" DataTextField="Name" DataValueField="Name" RepeatDirection="Horizontal" />
</form></body></html>
