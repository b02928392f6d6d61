<%@ Page Language="C#" AutoEventWireup="false" Inherits="HelloWorld.WebForm4" %>
<html>
<head><title>WebForm4</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:TextBox ID="txtName" runat="server" />
        <asp:RequiredFieldValidator ID="rfvTxtName" runat="server" ControlToValidate="txtName" ErrorMessage="Please enter your name" />
        <asp:Button ID="Button1" runat="server" Text="Submit" />
    </form>
</body>
</html>
