Partial Public Class NonGeo_FormA_FillForm

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''comboNPA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents comboNPA As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''txtNXX control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNXX As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''lblNotifications control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblNotifications As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtAuthRepName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAuthRepName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtAuthRepTitle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAuthRepTitle As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtOCN control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtOCN As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtApplicationDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtApplicationDate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkApplicationDateToday control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkApplicationDateToday As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''txtDateOfReceipt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDateOfReceipt As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkDateOfRcptToday control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkDateOfRcptToday As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''txtLastCorrespondenceDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLastCorrespondenceDate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkLastCorrespondenceDateToday control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkLastCorrespondenceDateToday As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''lblEntityID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblEntityID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppEntityName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppEntityName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppContactName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppContactName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppStreetAddress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppStreetAddress As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppCity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppCity As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppProvince control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppProvince As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppPostalCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppPostalCode As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppEmail control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppEmail As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppFax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppFax As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppPhone control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppPhone As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAppExtension control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAppExtension As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAEntityName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAEntityName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAContactName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAContactName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAStreetAddress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAStreetAddress As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNACity control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNACity As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAProvince control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAProvince As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAPostalCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAPostalCode As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAEmail control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAEmail As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAFax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAFax As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAPhone control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAPhone As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNAExtension control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNAExtension As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtNameOfService control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNameOfService As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtEffectiveDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEffectiveDate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkEffectiveDateAppPlus21Days control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkEffectiveDateAppPlus21Days As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''rblTypeOfRequest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rblTypeOfRequest As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''panelApproval control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents panelApproval As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''txtApprovalRequired control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtApprovalRequired As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtApprovalNotRequired control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtApprovalNotRequired As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''panelExhaustCalc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents panelExhaustCalc As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''txtSummaryAssigned control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryAssigned As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSummaryListOfAssigned control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryListOfAssigned As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSummaryReserved control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryReserved As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSummaryListOfReserved control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryListOfReserved As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSummaryPendingAssignment control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryPendingAssignment As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtSummaryPendingReservation control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSummaryPendingReservation As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory6 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory5 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory4 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory3 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtHistory1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHistory1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtAvailableAssigned control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAvailableAssigned As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtAvailablePending control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAvailablePending As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtAvailableTotal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAvailableTotal As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast3 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast4 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast5 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast6 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast7 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast8 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast9 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast10 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast11 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtForecast12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtForecast12 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtAverageGrowthRate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAverageGrowthRate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtMonthsToExhaust control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMonthsToExhaust As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txtGrowthInfo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGrowthInfo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''btnCalculateTotals control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnCalculateTotals As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnCancel As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnSubmit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnSubmit As Global.System.Web.UI.WebControls.Button
End Class
