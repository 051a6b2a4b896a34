Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()> Public Class sg_sgamendment_aspx
        Inherits Global.SG_SGAmendment

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()> Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/SG/SGAmendment.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(11) As String
                dependencies(0) = "~/UserControls/VerticalMenu.ascx"
                dependencies(1) = "~/SG/SGAmendment.aspx.vb"
                dependencies(2) = "~/HelpDesk.master"
                dependencies(3) = "~/UserControls/TradeFinanceSGGrid.ascx.vb"
                dependencies(4) = "~/UserControls/HorizontalMenu.ascx"
                dependencies(5) = "~/UserControls/HorizontalMenu.ascx.vb"
                dependencies(6) = "~/UserControls/VerticalMenu.ascx.vb"
                dependencies(7) = "~/UserControls/TradeFinanceSGGrid.ascx"
                dependencies(8) = "~/UserControls/PELRAVIADatePicker.ascx.vb"
                dependencies(9) = "~/SG/SGAmendment.aspx"
                dependencies(10) = "~/UserControls/PelraviaDatePicker.ascx"
                dependencies(11) = "~/HelpDesk.master.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()> Private Function __BuildControluxLC() As RadioButton
            Dim __ctrl As New RadioButton()
            Me.uxLC = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.AutoPostBack = True
            __ctrl.GroupName = "Product"
            __ctrl.ID = "uxLC"
            __ctrl.Text = "Letter Of Credit"
            __ctrl.Font.Bold = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSG() As RadioButton
            Dim __ctrl As New RadioButton()
            Me.uxSG = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.AutoPostBack = True
            __ctrl.GroupName = "Product"
            __ctrl.ID = "uxSG"
            __ctrl.Checked = True
            __ctrl.Text = "Shipping Guarantee"
            __ctrl.Font.Bold = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxBG() As RadioButton
            Dim __ctrl As New RadioButton()
            Me.uxBG = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.AutoPostBack = True
            __ctrl.GroupName = "Product"
            __ctrl.ID = "uxBG"
            __ctrl.Font.Bold = True
            __ctrl.Text = "Bank Guarantee"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxValidationSummary() As ValidationSummary
            Dim __ctrl As New ValidationSummary()
            Me.uxValidationSummary = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxValidationSummary"
            __ctrl.DisplayMode = ValidationSummaryDisplayMode.List
            __ctrl.Font.Bold = True
            __ctrl.Font.Size = FontUnit.Medium
            __ctrl.ForeColor = System.Drawing.Color.Red
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControlTradeFinanceSGGrid() As usercontrols_tradefinancesggrid_ascx
            Dim __ctrl As New usercontrols_tradefinancesggrid_ascx()
            Me.TradeFinanceSGGrid = __ctrl
            __ctrl.InitializeAsUserControl(Me.Page)
            __ctrl.ID = "TradeFinanceSGGrid"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxlSGApplicationId() As Label
            Dim __ctrl As New Label()
            Me.uxlSGApplicationId = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxlSGApplicationId"
            __ctrl.Font.Bold = True
            __ctrl.Text = "Shipping Guarantee Application Number :"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSGApplicationNo() As Label
            Dim __ctrl As New Label()
            Me.uxSGApplicationNo = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxSGApplicationNo"
            __ctrl.Font.Bold = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSystemID() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxSystemID = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxSystemID"
            __ctrl.MaxLength = 100
            __ctrl.Enabled = False
            __ctrl.Font.Bold = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxvSystemID() As RequiredFieldValidator
            Dim __ctrl As New RequiredFieldValidator()
            Me.uxvSystemID = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxvSystemID"
            __ctrl.ControlToValidate = "uxSystemID"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Select the record from SG Application Details List."
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxApplicantName() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxApplicantName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxApplicantName"
            __ctrl.Width = New Unit(500, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxApplicantAddress() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxApplicantAddress = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxApplicantAddress"
            __ctrl.TextMode = TextBoxMode.MultiLine
            __ctrl.Width = New Unit(500, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxShipperName() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxShipperName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxShipperName"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxShippingCompanyName() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxShippingCompanyName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxShippingCompanyName"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxConsigneeName() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxConsigneeName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxConsigneeName"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxConsigneeAddress() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxConsigneeAddress = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxConsigneeAddress"
            __ctrl.TextMode = TextBoxMode.MultiLine
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxBillOfLadingNo() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxBillOfLadingNo = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxBillOfLadingNo"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxVesselName() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxVesselName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxVesselName"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxVoyageFlightNo() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxVoyageFlightNo = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxVoyageFlightNo"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxShipmentDate() As usercontrols_tssipldatepicker_ascx
            Dim __ctrl As New usercontrols_tssipldatepicker_ascx()
            Me.uxShipmentDate = __ctrl
            __ctrl.InitializeAsUserControl(Me.Page)
            __ctrl.RequiredField = True
            __ctrl.ErrorMessage = "Select Shipping Date"
            __ctrl.ID = "uxShipmentDate"
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxShippingDocumentNo() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxShippingDocumentNo = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxShippingDocumentNo"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxGoodsDescription() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxGoodsDescription = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxGoodsDescription"
            __ctrl.TextMode = TextBoxMode.MultiLine
            __ctrl.Width = New Unit(500, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxGoodsQty() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxGoodsQty = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxGoodsQty"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxGoodsAmount() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxGoodsAmount = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxGoodsAmount"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            __ctrl.Width = New Unit(100, UnitType.Pixel)
            __ctrl.Enabled = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxGoodsCurrency() As Label
            Dim __ctrl As New Label()
            Me.uxGoodsCurrency = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxGoodsCurrency"
            __ctrl.Font.Bold = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxNewGoodsDescription() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxNewGoodsDescription = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxNewGoodsDescription"
            __ctrl.TextMode = TextBoxMode.MultiLine
            __ctrl.Width = New Unit(500, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxvNewGoodsDescription() As RequiredFieldValidator
            Dim __ctrl As New RequiredFieldValidator()
            Me.uxvNewGoodsDescription = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxvNewGoodsDescription"
            __ctrl.ControlToValidate = "uxNewGoodsDescription"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Enter New Goods Description."
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxNewGoodsQty() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxNewGoodsQty = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxNewGoodsQty"
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxvNewGoodsQty() As RequiredFieldValidator
            Dim __ctrl As New RequiredFieldValidator()
            Me.uxvNewGoodsQty = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxvNewGoodsQty"
            __ctrl.ControlToValidate = "uxNewGoodsQty"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Enter New Goods Quantity."
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxNewGoodsAmount() As TextBox
            Dim __ctrl As New TextBox()
            Me.uxNewGoodsAmount = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "input"
            __ctrl.ID = "uxNewGoodsAmount"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            __ctrl.Width = New Unit(170, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxvNewGoodsAmount() As RequiredFieldValidator
            Dim __ctrl As New RequiredFieldValidator()
            Me.uxvNewGoodsAmount = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxvNewGoodsAmount"
            __ctrl.ControlToValidate = "uxNewGoodsAmount"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Enter New Goods Amount."
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSave() As Button
            Dim __ctrl As New Button()
            Me.uxSave = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxSave"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Save"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxUpdate() As Button
            Dim __ctrl As New Button()
            Me.uxUpdate = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxUpdate"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Update"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxDelete() As Button
            Dim __ctrl As New Button()
            Me.uxDelete = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxDelete"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Delete"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            __ctrl.CausesValidation = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSearch() As Button
            Dim __ctrl As New Button()
            Me.uxSearch = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxSearch"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Search"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            __ctrl.CausesValidation = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxCancel() As Button
            Dim __ctrl As New Button()
            Me.uxCancel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxCancel"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Cancel"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            __ctrl.CausesValidation = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxMainView() As View
            Dim __ctrl As New View()
            Me.uxMainView = __ctrl
            __ctrl.ID = "uxMainView"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 662, True))
            __parser.AddParsedSubObject(Me.__BuildControlTradeFinanceSGGrid())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(662, 545, True))
            __parser.AddParsedSubObject(Me.__BuildControluxlSGApplicationId())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""border:0;"">" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControluxSGApplicationNo())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1207, 834, True))
            __parser.AddParsedSubObject(Me.__BuildControluxSystemID())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxvSystemID())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2041, 436, True))
            __parser.AddParsedSubObject(Me.__BuildControluxApplicantName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2477, 425, True))
            __parser.AddParsedSubObject(Me.__BuildControluxApplicantAddress())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2902, 922, True))
            __parser.AddParsedSubObject(Me.__BuildControluxShipperName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3824, 341, True))
            __parser.AddParsedSubObject(Me.__BuildControluxShippingCompanyName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4165, 436, True))
            __parser.AddParsedSubObject(Me.__BuildControluxConsigneeName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4601, 348, True))
            __parser.AddParsedSubObject(Me.__BuildControluxConsigneeAddress())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4949, 425, True))
            __parser.AddParsedSubObject(Me.__BuildControluxBillOfLadingNo())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5374, 330, True))
            __parser.AddParsedSubObject(Me.__BuildControluxVesselName())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5704, 424, True))
            __parser.AddParsedSubObject(Me.__BuildControluxVoyageFlightNo())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6128, 332, True))
            __parser.AddParsedSubObject(Me.__BuildControluxShipmentDate())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6460, 430, True))
            __parser.AddParsedSubObject(Me.__BuildControluxShippingDocumentNo())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6890, 1182, True))
            __parser.AddParsedSubObject(Me.__BuildControluxGoodsDescription())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8072, 450, True))
            __parser.AddParsedSubObject(Me.__BuildControluxGoodsQty())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8522, 359, True))
            __parser.AddParsedSubObject(Me.__BuildControluxGoodsAmount())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxGoodsCurrency())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8881, 507, True))
            __parser.AddParsedSubObject(Me.__BuildControluxNewGoodsDescription())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxvNewGoodsDescription())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9388, 464, True))
            __parser.AddParsedSubObject(Me.__BuildControluxNewGoodsQty())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxvNewGoodsQty())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9852, 373, True))
            __parser.AddParsedSubObject(Me.__BuildControluxNewGoodsAmount())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxvNewGoodsAmount())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10225, 375, True))
            __parser.AddParsedSubObject(Me.__BuildControluxSave())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxUpdate())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxDelete())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxSearch())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxCancel())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControl__control5() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        <a href='SGAmendment.aspx?openmode=select&selectid=")
            __ctrl.SetStaticString(1, "&Source=")
            __ctrl.SetStaticString(2, "&MenuCaption=")
            __ctrl.SetStaticString(3, "'>" & vbCrLf & "                                            <img src=""../App_Themes/bank_theme1/Images/grid_select.gif"" />" & vbCrLf & "                                            " & vbCrLf & "                                        </a>" & vbCrLf & "                                    ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control5
            Return __ctrl
        End Function

        Public Sub __DataBind__control5(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("sgAmendmentId"), System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.UrlEncode(System.Convert.ToString(Me.Request("Source"), System.Globalization.CultureInfo.CurrentCulture))))
            target.SetDataBoundString(2, System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.UrlEncode(System.Convert.ToString(Me.Request("MenuCaption"), System.Globalization.CultureInfo.CurrentCulture))))
        End Sub

        <DebuggerNonUserCode()> Private Sub __BuildControl__control4(ByVal __ctrl As Control)
            Dim __literal As DataBoundLiteralControl = Me.__BuildControl__control5()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__literal)
        End Sub

        <DebuggerNonUserCode()> Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "grid-1"
        End Sub

        <DebuggerNonUserCode()> Private Sub __BuildControl__control7(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(40, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControl__control3() As TemplateField
            Dim __ctrl As New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4), Nothing)
            __ctrl.HeaderText = "Select"
            Me.__BuildControl__control6(__ctrl.HeaderStyle)
            Me.__BuildControl__control7(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grid-1"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControl__control8() As BoundField
            Dim __ctrl As New BoundField()
            __ctrl.DataField = "Name"
            __ctrl.HeaderText = "Applicant Name"
            Me.__BuildControl__control9(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grid-1"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControl__control10() As BoundField
            Dim __ctrl As New BoundField()
            __ctrl.DataField = "NewSGQty"
            __ctrl.HeaderText = "Goods Quantity"
            Me.__BuildControl__control11(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grid-1"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControl__control12() As BoundField
            Dim __ctrl As New BoundField()
            __ctrl.DataField = "NewSGAmount"
            __ctrl.HeaderText = "Goods Amount"
            __ctrl.HtmlEncode = False
            __ctrl.DataFormatString = "{0:#0.00}"
            Me.__BuildControl__control13(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grid-1"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControl__control14() As BoundField
            Dim __ctrl As New BoundField()
            __ctrl.DataField = "NewGoodsDescription"
            __ctrl.HeaderText = "Goods Description"
            Me.__BuildControl__control15(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControl__control2(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control3())
            __ctrl.Add(Me.__BuildControl__control8())
            __ctrl.Add(Me.__BuildControl__control10())
            __ctrl.Add(Me.__BuildControl__control12())
            __ctrl.Add(Me.__BuildControl__control14())
        End Sub

        <DebuggerNonUserCode()> Private Function __BuildControluxSGApplicationGrid() As GridView
            Dim __ctrl As New GridView()
            Me.uxSGApplicationGrid = __ctrl
            __ctrl.SkinID = "GridView"
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxSGApplicationGrid"
            __ctrl.AllowPaging = True
            __ctrl.AutoGenerateColumns = False
            __ctrl.Width = New Unit(760, UnitType.Pixel)
            Me.__BuildControl__control2(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxBack() As Button
            Dim __ctrl As New Button()
            Me.uxBack = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "uxBack"
            __ctrl.CssClass = "submit"
            __ctrl.Text = "Back"
            __ctrl.Width = New Unit(75, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSearchView() As View
            Dim __ctrl As New View()
            Me.uxSearchView = __ctrl
            __ctrl.ID = "uxSearchView"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table border=""0"" cellpadding=""0"" cellspacing=""0"" width=""100%"">" & vbCrLf & "                <tr class=""bg2"">" & vbCrLf & "                    <td style=""border:0;"">" & vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxSGApplicationGrid())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr class=""bg1"">" & vbCrLf & "                    <td style=""border:0;"">" & vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControluxBack())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Function __BuildControluxSGApplicationMV() As MultiView
            Dim __ctrl As New MultiView()
            Me.uxSGApplicationMV = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "uxSGApplicationMV"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __parser.AddParsedSubObject(Me.__BuildControluxMainView())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __parser.AddParsedSubObject(Me.__BuildControluxSearchView())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10600, 348, True))
            __parser.AddParsedSubObject(Me.__BuildControluxLC())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControluxSG())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControluxBG())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    </br>" & vbCrLf & "    "))
            __parser.AddParsedSubObject(Me.__BuildControluxValidationSummary())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10948, 481, True))
            __parser.AddParsedSubObject(Me.__BuildControluxSGApplicationMV())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    <script>" & vbCrLf & "        var _sgpage = ""SGAmendment.aspx?"";       " & vbCrLf & "    </script>" & vbCrLf & vbCrLf))
        End Sub

        <DebuggerNonUserCode()> Private Sub __BuildControlTree(ByVal __ctrl As sg_sgamendment_aspx)
            __ctrl.MasterPageFile = "~/HelpDesk.master"
            __ctrl.Title = ""
            __ctrl.Theme = "bank_theme1"
            Me.InitializeCulture()
            Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()> Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()> Public Overrides Function GetTypeHashCode() As Integer
            Return -973169506
        End Function

        <DebuggerNonUserCode()> Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
