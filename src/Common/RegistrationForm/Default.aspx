<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Common.RegistrationForm.DefaultVB" %>
<html><body><form id="form1" runat="server">
Title: <rad:RadMaskedTextBox ID="Title" runat="server" Mask="<Mr|Mrs|Ms|Dr>." /><br />
Full name: <rad:RadTextBox ID="Radtextbox1" runat="server" /><br />
First name: <rad:RadTextBox ID="FirstName" runat="server" /><br />
Last name: <rad:RadTextBox ID="RadTextBox2" runat="server" /><br />
Date of birth: <rad:RadDateInput ID="BirthDate" runat="server" /><br />
Employment years: <rad:RadNumericTextBox ID="EmplYears" runat="server" /><br />
Work phone: <rad:RadMaskedTextBox ID="Radmaskedtextbox2" runat="server" Mask="(###) ###-####" /><br />
Mobile phone: <rad:RadMaskedTextBox ID="Radmaskedtextbox3" runat="server" Mask="(###) ###-####" /><br />
Home phone: <rad:RadMaskedTextBox ID="Radmaskedtextbox4" runat="server" Mask="(###) ###-####" /><br />
Fax: <rad:RadMaskedTextBox ID="Radmaskedtextbox300" runat="server" Mask="(###) ###-####" /><br />
Extension: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="####" /><br />
Social security: <rad:RadMaskedTextBox ID="SSN" runat="server" Mask="###-##-####" /><br />
Zip: <rad:RadMaskedTextBox ID="ZipCode" runat="server" Mask="#####" /><br />
Address: <rad:RadTextBox ID="Address" runat="server" /><br />
<asp:Button ID="Button1" runat="server" Text="Register" />
<asp:DataGrid ID="DataGrid1" runat="server" />
</form></body></html>
