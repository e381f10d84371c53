<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadMaskedTextBox.DisplayFormat.DefaultVB" %>
<html><body><form id="form1" runat="server">
Phone: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="(###) ###-####" /><br />
Social security: <rad:RadMaskedTextBox ID="Radmaskedtextbox2" runat="server" Mask="###-##-####" /><br />
Date: <rad:RadDateInput ID="RadDateInput1" runat="server" DateFormat="dd MMMM yyyy" /><br />
<input type="submit" value="Submit" />
</form></body></html>
