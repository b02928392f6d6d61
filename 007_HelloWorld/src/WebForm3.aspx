<%@ Page Language="C#" AutoEventWireup="false" Inherits="HelloWorld.WebForm3" %>
<html>
<head><title>WebForm3</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:Calendar ID="myCal" runat="server" />
    </form>
</body>
</html>
