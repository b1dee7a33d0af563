<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="CodeValidator.aspx.vb" Inherits="RenvoVan.CodeValidator" %>
<!DOCTYPE html>
<html>
<head><title>Code Validator</title></head>
<body>
    <form id="Form1" method="post" runat="server">
        <h3>Requested Code Validation</h3>
        <table>
            <tr><td>NPA</td><td><asp:DropDownList ID="comboNPA" runat="server" AutoPostBack="True" /></td></tr>
            <tr><td>Rate Center</td><td><asp:DropDownList ID="comboRateCenter" runat="server" /></td></tr>
            <tr><td>NXX</td><td><asp:TextBox ID="txtNXX" runat="server" /></td></tr>
        </table>
        <asp:Button ID="btnValidate" runat="server" Text="Validate" />
        <p><asp:Label ID="StatusPanel" runat="server" /></p>
    </form>
</body>
</html>
