<%@ Page AutoEventWireup="false" Inherits="Telerik.InputExamplesVB.RadDateInput.HandleErrorEvent.DefaultVB" %>
<html><body><form id="form1" runat="server">
Date: <rad:RadDateInput ID="RadDateInput1" runat="server" DateFormat="yyyy-MM-dd" />
<input type="submit" value="Submit" />
</form></body></html>
