<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Backup.aspx.vb" Inherits="RenvoVan.DateCalculator" %>
<!DOCTYPE html>
<html>
<head><title>Date Calculator</title></head>
<body>
    <form id="Form1" method="post" runat="server">
        <h3>Date Calculator</h3>
        <p>
            Month:
            <asp:DropDownList ID="comboMonth" runat="server" AutoPostBack="True">
                <asp:ListItem Value="1">January</asp:ListItem>
                <asp:ListItem Value="2">February</asp:ListItem>
                <asp:ListItem Value="3">March</asp:ListItem>
                <asp:ListItem Value="4">April</asp:ListItem>
                <asp:ListItem Value="5">May</asp:ListItem>
                <asp:ListItem Value="6">June</asp:ListItem>
                <asp:ListItem Value="7">July</asp:ListItem>
                <asp:ListItem Value="8">August</asp:ListItem>
                <asp:ListItem Value="9">September</asp:ListItem>
                <asp:ListItem Value="10">October</asp:ListItem>
                <asp:ListItem Value="11">November</asp:ListItem>
                <asp:ListItem Value="12">December</asp:ListItem>
            </asp:DropDownList>
            <asp:Button ID="btnYearDown" runat="server" Text="Year Down" />
            <asp:Button ID="btnYearUp" runat="server" Text="Year Up" />
        </p>
        <asp:Calendar ID="Calendar1" runat="server" />
        <p><asp:Button ID="btnToday" runat="server" Text="Today" /></p>
        <table>
            <tr><td>+66 days</td><td><asp:TextBox ID="txtPlus66" runat="server" /></td></tr>
            <tr><td>-45 days</td><td><asp:TextBox ID="txtMinus45" runat="server" /></td></tr>
            <tr><td>+52 days</td><td><asp:TextBox ID="txtPlus52" runat="server" /></td></tr>
            <tr><td>+45 days</td><td><asp:TextBox ID="txtPlus45" runat="server" /></td></tr>
            <tr><td>Custom days</td><td><asp:TextBox ID="txtCustomDays" runat="server" /></td></tr>
            <tr><td>Custom result</td><td><asp:TextBox ID="txtCustom" runat="server" /></td></tr>
        </table>
        <asp:Button ID="btnReCalculate" runat="server" Text="Recalculate" />
    </form>
</body>
</html>
