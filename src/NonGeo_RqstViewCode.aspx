<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="NonGeo_RqstViewCode.aspx.vb" Inherits="RenvoVan.NonGeo_RqstViewCode" %>
<!DOCTYPE html>
<html>
<head><title>View a Non-Geographic Code</title></head>
<body>
    <form id="form1" runat="server">
        <h3>View a Non-Geographic Code</h3>
        <table>
            <tr><td>NPA</td><td><asp:DropDownList ID="comboNPA" runat="server" /></td></tr>
            <tr><td>NXX</td><td><asp:TextBox ID="txtNXX" runat="server" /></td></tr>
        </table>
        <p><asp:Label ID="lblNotifications" runat="server" ForeColor="Red" /></p>
        <asp:Button ID="btnCancel" runat="server" Text="Cancel" />
        <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
    </form>
</body>
</html>
