Partial Public Class NonGeo_FormC_FillForm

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
    '''txtFormCDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFormCDate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkFormCDateToday control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkFormCDateToday As Global.System.Web.UI.WebControls.LinkButton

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
    '''txtInServiceDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtInServiceDate As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''linkInServiceDateFetchEffectiveDateFormA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents linkInServiceDateFetchEffectiveDateFormA As Global.System.Web.UI.WebControls.LinkButton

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
