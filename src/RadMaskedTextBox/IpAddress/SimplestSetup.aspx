<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadMaskedTextBox.IpAddress.DefaultVB" %>
<html><body><form id="form1" runat="server">
IP address: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="<0..255>.<0..255>.<0..255>.<0..255>" /><br />
Subnet mask: <rad:RadMaskedTextBox ID="RadMaskedTextBox2" runat="server" Mask="<0..255>.<0..255>.<0..255>.<0..255>" /><br />
Gateway: <rad:RadMaskedTextBox ID="RadMaskedTextBox3" runat="server" Mask="<0..255>.<0..255>.<0..255>.<0..255>" /><br />
Preferred DNS server: <rad:RadMaskedTextBox ID="RadMaskedTextBox4" runat="server" Mask="<0..255>.<0..255>.<0..255>.<0..255>" /><br />
Alternate DNS server: <rad:RadMaskedTextBox ID="RadMaskedTextBox5" runat="server" Mask="<0..255>.<0..255>.<0..255>.<0..255>" /><br />
<input type="submit" value="Submit" />
</form></body></html>
