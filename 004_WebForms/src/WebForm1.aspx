<%@ Page Language="C#" AutoEventWireup="false" Inherits="WebForms.WebForm1" %>
<html>
<head><title>WebForm1</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:TextBox ID="tbDate" runat="server" />
        <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="tbDate" ErrorMessage="Please pick a date" />
        <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
        <asp:Calendar ID="Calendar1" runat="server" />
    </form>
</body>
</html>
