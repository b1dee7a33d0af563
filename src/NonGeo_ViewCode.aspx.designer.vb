Partial Public Class NonGeo_ViewCode

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''lblNPA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblNPA As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblNXX control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblNXX As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''btnMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnMenu As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnViewAnother control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnViewAnother As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnNewFormA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnNewFormA As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnNewFormC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnNewFormC As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''lblNonGeoDetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblNonGeoDetails As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''panelCodeDetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents panelCodeDetails As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''lblTix control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblTix As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblEntityID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblEntityID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblOCN control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblOCN As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblStatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblStatus As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblPublicRemarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblPublicRemarks As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblCNARemarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCNARemarks As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblAddToBIRRDS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblAddToBIRRDS As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblUpdateBIRRDS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblUpdateBIRRDS As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblDBUpdateStamp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblDBUpdateStamp As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormADetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormADetails As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''panelFormADetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents panelFormADetails As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''lblFormATix control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormATix As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormATypeOfRequest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormATypeOfRequest As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAAuthorizedRepName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAAuthorizedRepName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAAuthorizedRepTitle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAAuthorizedRepTitle As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAOCN control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAOCN As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAUserID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAUserID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAEntityID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAEntityID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAStatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAStatus As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAApplicationDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAApplicationDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormADateOfReceipt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormADateOfReceipt As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAEffectiveDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAEffectiveDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormALastCorrespondenceDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormALastCorrespondenceDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormAProcessedDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormAProcessedDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormADBUpdateStamp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormADBUpdateStamp As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCDetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCDetails As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''panelFormCDetails control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents panelFormCDetails As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''lblFormCTix control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCTix As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCUserID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCUserID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCEntityID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCEntityID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCInServiceDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCInServiceDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCAuthorizedRepName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCAuthorizedRepName As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCAuthorizedRepTitle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCAuthorizedRepTitle As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCDate As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblFormCDBUpdateStamp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblFormCDBUpdateStamp As Global.System.Web.UI.WebControls.Label
End Class
