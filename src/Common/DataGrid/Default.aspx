<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.Common.DataGrid.DefaultVB" %>
<html><body><form id="form1" runat="server">
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false">
<Columns>
<asp:EditCommandColumn EditText="Edit" UpdateText="Update" CancelText="Cancel" />
<asp:TemplateColumn HeaderText="Title"><ItemTemplate><%# Eval("Title") %></ItemTemplate>
<EditItemTemplate><rad:RadMaskedTextBox ID="titleTextBox" runat="server" Mask="<Mr|Mrs|Ms>." Text='<%# Eval("Title") %>' /></EditItemTemplate></asp:TemplateColumn>
<asp:TemplateColumn HeaderText="Name"><ItemTemplate><%# Eval("Name") %></ItemTemplate>
<EditItemTemplate><rad:RadTextBox ID="nameTextBox" runat="server" Text='<%# Eval("Name") %>' /></EditItemTemplate></asp:TemplateColumn>
<asp:TemplateColumn HeaderText="Birthday"><ItemTemplate><%# Eval("Birthday", "{0:d}") %></ItemTemplate>
<EditItemTemplate><rad:RadDateInput ID="birthdayPicker" runat="server" SelectedDate='<%# Eval("Birthday") %>' /></EditItemTemplate></asp:TemplateColumn>
<asp:TemplateColumn HeaderText="Worked years"><ItemTemplate><%# Eval("WorkedYears") %></ItemTemplate>
<EditItemTemplate><rad:RadNumericTextBox ID="workedYears" runat="server" Text='<%# Eval("WorkedYears") %>' /></EditItemTemplate></asp:TemplateColumn>
</Columns>
</asp:DataGrid>
</form></body></html>
