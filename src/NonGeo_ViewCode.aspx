<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="NonGeo_ViewCode.aspx.vb" Inherits="RenvoVan.NonGeo_ViewCode" %>
<!DOCTYPE html>
<html>
<head><title>Non-Geographic Code</title></head>
<body>
    <form id="form1" runat="server">
        <h3>Non-Geographic Code <asp:Label ID="lblNPA" runat="server" />-<asp:Label ID="lblNXX" runat="server" /></h3>
        <p>
            <asp:Button ID="btnMenu" runat="server" Text="Menu" />
            <asp:Button ID="btnViewAnother" runat="server" Text="View Another Code" />
            <asp:Button ID="btnNewFormA" runat="server" Text="New Form A" />
            <asp:Button ID="btnNewFormC" runat="server" Text="New Form C" />
        </p>
        <h4>Code Details</h4>
        <asp:Label ID="lblNonGeoDetails" runat="server" />
        <asp:Panel ID="panelCodeDetails" runat="server">
            <table>
                <tr><td>Tix</td><td><asp:Label ID="lblTix" runat="server" /></td></tr>
                <tr><td>Entity</td><td><asp:Label ID="lblEntityID" runat="server" /></td></tr>
                <tr><td>OCN</td><td><asp:Label ID="lblOCN" runat="server" /></td></tr>
                <tr><td>Status</td><td><asp:Label ID="lblStatus" runat="server" /></td></tr>
                <tr><td>Public Remarks</td><td><asp:Label ID="lblPublicRemarks" runat="server" /></td></tr>
                <tr><td>CNA Remarks</td><td><asp:Label ID="lblCNARemarks" runat="server" /></td></tr>
                <tr><td>Add to BIRRDS Required</td><td><asp:Label ID="lblAddToBIRRDS" runat="server" /></td></tr>
                <tr><td>Update BIRRDS Required</td><td><asp:Label ID="lblUpdateBIRRDS" runat="server" /></td></tr>
                <tr><td>Last Update</td><td><asp:Label ID="lblDBUpdateStamp" runat="server" /></td></tr>
            </table>
        </asp:Panel>
        <h4>Form A</h4>
        <asp:Label ID="lblFormADetails" runat="server" />
        <asp:Panel ID="panelFormADetails" runat="server">
            <table>
                <tr><td>Tix</td><td><asp:Label ID="lblFormATix" runat="server" /></td></tr>
                <tr><td>Type of Request</td><td><asp:Label ID="lblFormATypeOfRequest" runat="server" /></td></tr>
                <tr><td>Authorized Rep Name</td><td><asp:Label ID="lblFormAAuthorizedRepName" runat="server" /></td></tr>
                <tr><td>Authorized Rep Title</td><td><asp:Label ID="lblFormAAuthorizedRepTitle" runat="server" /></td></tr>
                <tr><td>OCN</td><td><asp:Label ID="lblFormAOCN" runat="server" /></td></tr>
                <tr><td>User</td><td><asp:Label ID="lblFormAUserID" runat="server" /></td></tr>
                <tr><td>Entity</td><td><asp:Label ID="lblFormAEntityID" runat="server" /></td></tr>
                <tr><td>Status</td><td><asp:Label ID="lblFormAStatus" runat="server" /></td></tr>
                <tr><td>Application Date</td><td><asp:Label ID="lblFormAApplicationDate" runat="server" /></td></tr>
                <tr><td>Date of Receipt</td><td><asp:Label ID="lblFormADateOfReceipt" runat="server" /></td></tr>
                <tr><td>Effective Date</td><td><asp:Label ID="lblFormAEffectiveDate" runat="server" /></td></tr>
                <tr><td>Last Correspondence Date</td><td><asp:Label ID="lblFormALastCorrespondenceDate" runat="server" /></td></tr>
                <tr><td>Processed Date</td><td><asp:Label ID="lblFormAProcessedDate" runat="server" /></td></tr>
                <tr><td>Last Update</td><td><asp:Label ID="lblFormADBUpdateStamp" runat="server" /></td></tr>
            </table>
        </asp:Panel>
        <h4>Form C</h4>
        <asp:Label ID="lblFormCDetails" runat="server" />
        <asp:Panel ID="panelFormCDetails" runat="server">
            <table>
                <tr><td>Tix</td><td><asp:Label ID="lblFormCTix" runat="server" /></td></tr>
                <tr><td>User</td><td><asp:Label ID="lblFormCUserID" runat="server" /></td></tr>
                <tr><td>Entity</td><td><asp:Label ID="lblFormCEntityID" runat="server" /></td></tr>
                <tr><td>In-Service Date</td><td><asp:Label ID="lblFormCInServiceDate" runat="server" /></td></tr>
                <tr><td>Authorized Rep Name</td><td><asp:Label ID="lblFormCAuthorizedRepName" runat="server" /></td></tr>
                <tr><td>Authorized Rep Title</td><td><asp:Label ID="lblFormCAuthorizedRepTitle" runat="server" /></td></tr>
                <tr><td>Form C Date</td><td><asp:Label ID="lblFormCDate" runat="server" /></td></tr>
                <tr><td>Last Update</td><td><asp:Label ID="lblFormCDBUpdateStamp" runat="server" /></td></tr>
            </table>
        </asp:Panel>
    </form>
</body>
</html>
