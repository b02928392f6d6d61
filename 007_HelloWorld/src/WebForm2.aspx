<%@ Page Language="C#" AutoEventWireup="false" Inherits="HelloWorld.WebForm2" %>
<html>
<head><title>WebForm2</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
        <asp:Label ID="lblText" runat="server" />
    </form>
</body>
</html>
