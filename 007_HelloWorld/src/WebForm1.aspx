<%@ Page Language="C#" AutoEventWireup="false" Inherits="HelloWorld.WebForm1" %>
<html>
<head><title>WebForm1</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:Label ID="Label1" runat="server" Text="Welcome to Hello World" />
    </form>
</body>
</html>
