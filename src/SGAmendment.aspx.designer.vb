Option Strict On
Option Explicit On

Partial Public Class SG_SGAmendment

    '''<summary>
    '''uxLC control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxLC As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''uxSG control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSG As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''uxBG control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxBG As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''uxValidationSummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxValidationSummary As Global.System.Web.UI.WebControls.ValidationSummary

    '''<summary>
    '''TradeFinanceSGGrid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TradeFinanceSGGrid As Global.ASP.usercontrols_tradefinancesggrid_ascx

    '''<summary>
    '''uxlSGApplicationId control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxlSGApplicationId As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxSGApplicationNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSGApplicationNo As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxSystemID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSystemID As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvSystemID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvSystemID As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxApplicantName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxApplicantName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxApplicantAddress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxApplicantAddress As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxShipperName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxShipperName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxShippingCompanyName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxShippingCompanyName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxConsigneeName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxConsigneeName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxConsigneeAddress control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxConsigneeAddress As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxBillOfLadingNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxBillOfLadingNo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxVesselName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxVesselName As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxVoyageFlightNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxVoyageFlightNo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxShipmentDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxShipmentDate As Global.ASP.usercontrols_tssipldatepicker_ascx

    '''<summary>
    '''uxShippingDocumentNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxShippingDocumentNo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxGoodsDescription control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxGoodsDescription As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxGoodsQty control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxGoodsQty As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxGoodsAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxGoodsAmount As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxGoodsCurrency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxGoodsCurrency As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxNewGoodsDescription control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxNewGoodsDescription As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvNewGoodsDescription control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvNewGoodsDescription As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxNewGoodsQty control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxNewGoodsQty As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvNewGoodsQty control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvNewGoodsQty As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxNewGoodsAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxNewGoodsAmount As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''uxvNewGoodsAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxvNewGoodsAmount As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''uxSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSave As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxUpdate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxUpdate As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxDelete control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxDelete As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxSearch control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSearch As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxCancel As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxMainView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxMainView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''uxSGApplicationGrid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSGApplicationGrid As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''uxBack control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxBack As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''uxSearchView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSearchView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''uxSGApplicationMV control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxSGApplicationMV As Global.System.Web.UI.WebControls.MultiView
End Class
