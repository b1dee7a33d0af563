<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="NonGeo_FormC_FillForm.aspx.vb" Inherits="RenvoVan.NonGeo_FormC_FillForm" %>
<!DOCTYPE html>
<html>
<head><title>Form C - Non-Geographic Code In Service</title></head>
<body>
    <form id="form1" runat="server">
        <h3>Form C - Non-Geographic Code In Service</h3>
        <table>
            <tr><td>NPA</td><td><asp:DropDownList ID="comboNPA" runat="server" /></td></tr>
            <tr><td>NXX</td><td><asp:TextBox ID="txtNXX" runat="server" /></td></tr>
        </table>
        <p><asp:Label ID="lblNotifications" runat="server" ForeColor="Red" /></p>
        <table>
            <tr><td>Authorized Rep Name</td><td><asp:TextBox ID="txtAuthRepName" runat="server" /></td></tr>
            <tr><td>Authorized Rep Title</td><td><asp:TextBox ID="txtAuthRepTitle" runat="server" /></td></tr>
            <tr><td>Form C Date (dd/mm/yyyy)</td><td><asp:TextBox ID="txtFormCDate" runat="server" /> <asp:LinkButton ID="linkFormCDateToday" runat="server" Text="Today" /></td></tr>
        </table>
        <asp:Label ID="lblEntityID" runat="server" Visible="False" />
        <h4>Applicant</h4>
        <table>
            <tr><td>Entity</td><td><asp:Label ID="lblAppEntityName" runat="server" /></td></tr>
            <tr><td>Contact</td><td><asp:Label ID="lblAppContactName" runat="server" /></td></tr>
            <tr><td>Street Address</td><td><asp:Label ID="lblAppStreetAddress" runat="server" /></td></tr>
            <tr><td>City</td><td><asp:Label ID="lblAppCity" runat="server" /></td></tr>
            <tr><td>Province</td><td><asp:Label ID="lblAppProvince" runat="server" /></td></tr>
            <tr><td>Postal Code</td><td><asp:Label ID="lblAppPostalCode" runat="server" /></td></tr>
            <tr><td>Email</td><td><asp:Label ID="lblAppEmail" runat="server" /></td></tr>
            <tr><td>Fax</td><td><asp:Label ID="lblAppFax" runat="server" /></td></tr>
            <tr><td>Phone</td><td><asp:Label ID="lblAppPhone" runat="server" /></td></tr>
            <tr><td>Extension</td><td><asp:Label ID="lblAppExtension" runat="server" /></td></tr>
        </table>
        <h4>Numbering Administrator</h4>
        <table>
            <tr><td>Entity</td><td><asp:Label ID="lblCNAEntityName" runat="server" /></td></tr>
            <tr><td>Contact</td><td><asp:Label ID="lblCNAContactName" runat="server" /></td></tr>
            <tr><td>Street Address</td><td><asp:Label ID="lblCNAStreetAddress" runat="server" /></td></tr>
            <tr><td>City</td><td><asp:Label ID="lblCNACity" runat="server" /></td></tr>
            <tr><td>Province</td><td><asp:Label ID="lblCNAProvince" runat="server" /></td></tr>
            <tr><td>Postal Code</td><td><asp:Label ID="lblCNAPostalCode" runat="server" /></td></tr>
            <tr><td>Email</td><td><asp:Label ID="lblCNAEmail" runat="server" /></td></tr>
            <tr><td>Fax</td><td><asp:Label ID="lblCNAFax" runat="server" /></td></tr>
            <tr><td>Phone</td><td><asp:Label ID="lblCNAPhone" runat="server" /></td></tr>
            <tr><td>Extension</td><td><asp:Label ID="lblCNAExtension" runat="server" /></td></tr>
        </table>
        <table>
            <tr><td>In-Service Date (dd/mm/yyyy)</td><td><asp:TextBox ID="txtInServiceDate" runat="server" /> <asp:LinkButton ID="linkInServiceDateFetchEffectiveDateFormA" runat="server" Text="Form A Effective Date" /></td></tr>
        </table>
        <p>
            <asp:Button ID="btnCancel" runat="server" Text="Cancel" />
            <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
        </p>
    </form>
</body>
</html>
