<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadMaskedTextBox.Address.DefaultVB" %>
<!DOCTYPE html>
<html>
<head><title>Address</title></head>
<body>
<form id="form1" runat="server">
    <asp:Calendar ID="Calendar1" runat="server" />
    Street number and name:
    <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="<1..9999> Lllllllll" />
    <input type="submit" value="Submit" />
</form>
</body>
</html>
