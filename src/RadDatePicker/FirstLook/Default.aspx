<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadDatePicker.FirstLook.DefaultVB" %>
<html><body><form id="form1" runat="server">
Date: <rad:RadDateInput ID="picker" runat="server" SelectedDate="2026-12-15" />
<asp:RequiredFieldValidator ID="PickerRequiredFieldValidator" runat="server" ControlToValidate="picker" ErrorMessage="Enter a date." />
<asp:RangeValidator ID="PickerRangeValidator" runat="server" ControlToValidate="picker" Type="Date" MinimumValue="1900/01/01" MaximumValue="2100/12/31" ErrorMessage="The date must be in 1900 to 2100." /><br />
<asp:CheckBox ID="CheckBox1" runat="server" Text="Send a reminder" />
<asp:CheckBox ID="CheckBox2" runat="server" Text="Add to my calendar" />
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal">
<asp:ListItem>Morning</asp:ListItem><asp:ListItem>Afternoon</asp:ListItem>
</asp:RadioButtonList>
Culture: <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="true">
<asp:ListItem>en-US</asp:ListItem><asp:ListItem>de-DE</asp:ListItem><asp:ListItem>fr-FR</asp:ListItem><asp:ListItem>ja-JP</asp:ListItem><asp:ListItem>bg-BG</asp:ListItem>
</asp:DropDownList>
Format: <asp:DropDownList ID="Dropdownlist2" runat="server" AutoPostBack="true">
<asp:ListItem>d</asp:ListItem><asp:ListItem>D</asp:ListItem><asp:ListItem>yyyy-MM-dd</asp:ListItem><asp:ListItem>dd MMMM yyyy</asp:ListItem>
</asp:DropDownList>
<asp:Button ID="SubmitButton" runat="server" Text="Submit" />
</form></body></html>
