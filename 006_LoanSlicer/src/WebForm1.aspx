<%@ Page Language="C#" AutoEventWireup="false" Inherits="LoanSlicer.WebForm1" %>
<html>
<head><title>Loan Slicer</title></head>
<body>
    <form id="Form1" runat="server">
        <asp:Label ID="lblTitle" runat="server" Text="Loan Slicer" /><br />
        <asp:Label ID="Label1" runat="server" Text="Principal:" />
        <asp:TextBox ID="txtPrincipal" runat="server" />
        <asp:RequiredFieldValidator ID="rfvPrincipal" runat="server" ControlToValidate="txtPrincipal" ErrorMessage="Please enter the principal" /><br />
        <asp:Label ID="Label2" runat="server" Text="Interest (%):" />
        <asp:TextBox ID="txtInterest" runat="server" />
        <asp:RequiredFieldValidator ID="rfvInterest" runat="server" ControlToValidate="txtInterest" ErrorMessage="Please enter the interest" /><br />
        <asp:Label ID="Label3" runat="server" Text="Years:" />
        <asp:TextBox ID="txtYears" runat="server" />
        <asp:RequiredFieldValidator ID="rfvYears" runat="server" ControlToValidate="txtYears" ErrorMessage="Please enter the years" /><br />
        <asp:Label ID="Label4" runat="server" Text="Slicer Amount (0 to work it out):" />
        <asp:TextBox ID="txtSlicerAmount" runat="server" Text="0" /><br />
        <asp:Button ID="btnCalculate" runat="server" Text="Calculate" /><br />
        <asp:Label ID="lblMonthlyPayment" runat="server" /><br />
        <asp:DataGrid ID="dgValues" runat="server" Visible="false" />
    </form>
</body>
</html>
