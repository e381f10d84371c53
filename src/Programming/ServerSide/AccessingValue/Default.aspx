<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Programming.ServerSide.AccessingValue.DefaultVB" %>
<html><body><form id="form1" runat="server">
Text: <rad:RadTextBox ID="RadTextBox1" runat="server" AutoPostBack="true" /><br />
Number: <rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" AutoPostBack="true" Value="10" /><br />
Date: <rad:RadDateInput ID="RadDateInput1" runat="server" AutoPostBack="true" SelectedDate="2026-12-15" /><br />
Phone: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" AutoPostBack="true" Mask="(###) ###-####" /><br />
<asp:TextBox ID="TextBox1" runat="server" /><br />
<asp:Label ID="logger" runat="server" />
</form></body></html>
