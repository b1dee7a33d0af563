<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="NonGeo_FormA_FillForm.aspx.vb" Inherits="RenvoVan.NonGeo_FormA_FillForm" %>
<!DOCTYPE html>
<html>
<head><title>Form A - Non-Geographic Code Request</title></head>
<body>
    <form id="form1" runat="server">
        <h3>Form A - Non-Geographic Code Request</h3>
        <table>
            <tr><td>NPA</td><td><asp:DropDownList ID="comboNPA" runat="server" AutoPostBack="True" /></td></tr>
            <tr><td>NXX</td><td><asp:TextBox ID="txtNXX" runat="server" /></td></tr>
        </table>
        <p><asp:Label ID="lblNotifications" runat="server" ForeColor="Red" /></p>
        <table>
            <tr><td>Authorized Rep Name</td><td><asp:TextBox ID="txtAuthRepName" runat="server" /></td></tr>
            <tr><td>Authorized Rep Title</td><td><asp:TextBox ID="txtAuthRepTitle" runat="server" /></td></tr>
            <tr><td>OCN</td><td><asp:TextBox ID="txtOCN" runat="server" /></td></tr>
            <tr><td>Application Date (dd/mm/yyyy)</td><td><asp:TextBox ID="txtApplicationDate" runat="server" /> <asp:LinkButton ID="linkApplicationDateToday" runat="server" Text="Today" /></td></tr>
            <tr><td>Date of Receipt (dd/mm/yyyy)</td><td><asp:TextBox ID="txtDateOfReceipt" runat="server" /> <asp:LinkButton ID="linkDateOfRcptToday" runat="server" Text="Today" /></td></tr>
            <tr><td>Last Correspondence Date (dd/mm/yyyy)</td><td><asp:TextBox ID="txtLastCorrespondenceDate" runat="server" /> <asp:LinkButton ID="linkLastCorrespondenceDateToday" runat="server" Text="Today" /></td></tr>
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
            <tr><td>Name of Service</td><td><asp:TextBox ID="txtNameOfService" runat="server" /></td></tr>
            <tr><td>Effective Date (dd/mm/yyyy)</td><td><asp:TextBox ID="txtEffectiveDate" runat="server" /> <asp:LinkButton ID="linkEffectiveDateAppPlus21Days" runat="server" Text="Application Date + 21 days" /></td></tr>
        </table>
        <asp:RadioButtonList ID="rblTypeOfRequest" runat="server" AutoPostBack="True">
            <asp:ListItem Value="Initial" Selected="True">Regulatory Approval (Initial)</asp:ListItem>
            <asp:ListItem Value="Growth">Exhaust Calc (Growth)</asp:ListItem>
        </asp:RadioButtonList>
        <asp:Panel ID="panelApproval" runat="server">
            <table>
                <tr><td>Regulatory approval required</td><td><asp:TextBox ID="txtApprovalRequired" runat="server" TextMode="MultiLine" /></td></tr>
                <tr><td>Regulatory approval not required</td><td><asp:TextBox ID="txtApprovalNotRequired" runat="server" TextMode="MultiLine" /></td></tr>
            </table>
        </asp:Panel>
        <asp:Panel ID="panelExhaustCalc" runat="server" Visible="False">
            <table>
            <tr><td>Quantity of Existing Assigned Codes</td><td><asp:TextBox ID="txtSummaryAssigned" runat="server" /></td></tr>
            <tr><td>List of Assigned Codes</td><td><asp:TextBox ID="txtSummaryListOfAssigned" runat="server" /></td></tr>
            <tr><td>Quantity of Existing Reserved Codes</td><td><asp:TextBox ID="txtSummaryReserved" runat="server" /></td></tr>
            <tr><td>List of Reserved Codes</td><td><asp:TextBox ID="txtSummaryListOfReserved" runat="server" /></td></tr>
            <tr><td>Quantity of Existing Codes Pending Assignment</td><td><asp:TextBox ID="txtSummaryPendingAssignment" runat="server" /></td></tr>
            <tr><td>Quantity of Existing Codes Pending Reservation</td><td><asp:TextBox ID="txtSummaryPendingReservation" runat="server" /></td></tr>
            <tr><td>Growth History Month 6</td><td><asp:TextBox ID="txtHistory6" runat="server" /></td></tr>
            <tr><td>Growth History Month 5</td><td><asp:TextBox ID="txtHistory5" runat="server" /></td></tr>
            <tr><td>Growth History Month 4</td><td><asp:TextBox ID="txtHistory4" runat="server" /></td></tr>
            <tr><td>Growth History Month 3</td><td><asp:TextBox ID="txtHistory3" runat="server" /></td></tr>
            <tr><td>Growth History Month 2</td><td><asp:TextBox ID="txtHistory2" runat="server" /></td></tr>
            <tr><td>Growth History Month 1</td><td><asp:TextBox ID="txtHistory1" runat="server" /></td></tr>
            <tr><td>Numbers Available in Assigned Codes</td><td><asp:TextBox ID="txtAvailableAssigned" runat="server" /></td></tr>
            <tr><td>Numbers Available in Pending Codes</td><td><asp:TextBox ID="txtAvailablePending" runat="server" /></td></tr>
            <tr><td>Available Total</td><td><asp:TextBox ID="txtAvailableTotal" runat="server" /></td></tr>
            <tr><td>Forecast Month 1</td><td><asp:TextBox ID="txtForecast1" runat="server" /></td></tr>
            <tr><td>Forecast Month 2</td><td><asp:TextBox ID="txtForecast2" runat="server" /></td></tr>
            <tr><td>Forecast Month 3</td><td><asp:TextBox ID="txtForecast3" runat="server" /></td></tr>
            <tr><td>Forecast Month 4</td><td><asp:TextBox ID="txtForecast4" runat="server" /></td></tr>
            <tr><td>Forecast Month 5</td><td><asp:TextBox ID="txtForecast5" runat="server" /></td></tr>
            <tr><td>Forecast Month 6</td><td><asp:TextBox ID="txtForecast6" runat="server" /></td></tr>
            <tr><td>Forecast Month 7</td><td><asp:TextBox ID="txtForecast7" runat="server" /></td></tr>
            <tr><td>Forecast Month 8</td><td><asp:TextBox ID="txtForecast8" runat="server" /></td></tr>
            <tr><td>Forecast Month 9</td><td><asp:TextBox ID="txtForecast9" runat="server" /></td></tr>
            <tr><td>Forecast Month 10</td><td><asp:TextBox ID="txtForecast10" runat="server" /></td></tr>
            <tr><td>Forecast Month 11</td><td><asp:TextBox ID="txtForecast11" runat="server" /></td></tr>
            <tr><td>Forecast Month 12</td><td><asp:TextBox ID="txtForecast12" runat="server" /></td></tr>
            <tr><td>Average Growth Rate</td><td><asp:TextBox ID="txtAverageGrowthRate" runat="server" /></td></tr>
            <tr><td>Months to Exhaust</td><td><asp:TextBox ID="txtMonthsToExhaust" runat="server" /></td></tr>
            <tr><td>Other Relevant Information</td><td><asp:TextBox ID="txtGrowthInfo" runat="server" TextMode="MultiLine" /></td></tr>
            </table>
            <asp:Button ID="btnCalculateTotals" runat="server" Text="Calculate Totals" />
        </asp:Panel>
        <p>
            <asp:Button ID="btnCancel" runat="server" Text="Cancel" />
            <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
        </p>
    </form>
</body>
</html>
