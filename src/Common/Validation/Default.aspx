<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Common.Validation.DefaultVB" %>
<html><body><form id="form1" runat="server">
Text: <rad:RadTextBox ID="RadTextBox1" runat="server" />
<asp:RequiredFieldValidator ID="TextBoxRequiredFieldValidator" runat="server" ControlToValidate="RadTextBox1" ErrorMessage="Enter a text." /><br />
Number from 1 to 100: <rad:RadNumericTextBox ID="RadNumericTextBox1" runat="server" />
<asp:RequiredFieldValidator ID="NumericTextBoxRequiredFieldValidator" runat="server" ControlToValidate="RadNumericTextBox1" ErrorMessage="Enter a number." />
<asp:RangeValidator ID="NumericTextBoxRangeValidator" runat="server" ControlToValidate="RadNumericTextBox1" Type="Double" MinimumValue="1" MaximumValue="100" ErrorMessage="The number must be from 1 to 100." /><br />
Phone: <rad:RadMaskedTextBox ID="RadMaskedTextBox1" runat="server" Mask="(###) ###-####" />
<asp:RequiredFieldValidator ID="MaskedTextBoxRequiredFieldValidator" runat="server" ControlToValidate="RadMaskedTextBox1" ErrorMessage="Enter a phone number." />
<asp:RegularExpressionValidator ID="MaskedTextBoxRegularExpressionValidator" runat="server" ControlToValidate="RadMaskedTextBox1" ValidationExpression="\d{10}" ErrorMessage="Enter all ten digits." /><br />
Date in 2000 to 2030: <rad:RadDateInput ID="RadDateInput1" runat="server" />
<asp:RequiredFieldValidator ID="PickerRequiredFieldValidator" runat="server" ControlToValidate="RadDateInput1" ErrorMessage="Enter a date." />
<asp:RangeValidator ID="DateInputRangeValidator" runat="server" ControlToValidate="RadDateInput1" Type="Date" MinimumValue="2000/01/01" MaximumValue="2030/12/31" ErrorMessage="The date must be in 2000 to 2030." /><br />
<asp:CheckBox ID="CheckBox1" runat="server" Checked="true" AutoPostBack="true" Text="Check on the client" />
<asp:Button ID="Button1" runat="server" Text="Submit" />
</form></body></html>
