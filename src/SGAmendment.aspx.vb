' Drives a web form for creating, editing, deleting and searching SG amendment records through a
' RequestClient service proxy. On the first request the query string sets the mode. An sgid fills
' the application fields through LoadByGrid. A selectid loads an existing amendment through
' LoadSGAmendmentDetails and puts the buttons and the LC/SG/BG radios into edit mode. Without a
' selectid the form starts in new-entry mode. Save, Update and Delete send the field values to the
' service and then call Clear, which returns the controls to new-entry mode. Search switches the
' MultiView to a results grid whose DataSet is kept in ViewState so that paging can rebind it
' without another service call.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Pelravia.WebLibrary
Imports Pelravia.Bank
Imports MelleLio.WsHelpDesk.Proxy
Imports System.Data
Imports System.Drawing
Imports Pelravia.UserControls

Partial Class SG_SGAmendment
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
#Region "Page Init & Load"


    ''' <summary>
    ''' Runs Initialize on every request and turns any exception, including those rethrown from the
    ''' two loaders, into a message box rather than an error page.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            Initialize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' All the work here happens only on the first GET; on postbacks the controls keep their state
    ''' through ViewState, so the mode chosen here lasts until Clear or a redirect changes it. When
    ''' both sgid and selectid are present, LoadByGrid runs first and LoadSGAmendmentDetails then
    ''' overwrites the shared fields, leaving ShippingDocumentNo from the grid load because the
    ''' details loader never sets it.
    ''' </summary>
    Private Sub Initialize()
        Try
            If (Not IsPostBack) Then

                ' The same status value is set again after each save, just before the grid
                ' reloads.
                TradeFinanceSGGrid.SGStatus = "1"
                Me.uxSGApplicationMV.SetActiveView(Me.uxMainView)
                EnableMenuRadio()
                'Button message.
                MessageBox.AddDeleteConfirmation(Me.uxDelete)

                ' Request("sgid") looks in the query string, form, cookies and server variables,
                ' while LoadByGrid reads only the query string, so a value found elsewhere passes
                ' this check but loads nothing.
                If (Not String.IsNullOrEmpty(Request("sgid"))) Then
                    LoadByGrid()
                End If
                ' A selectid means an existing amendment: only Update and Delete are usable and
                ' the type radios are locked. The visibility of uxlSGApplicationId set here is
                ' what uxBack_Click later reads to tell edit mode from new-entry mode.
                If (Request.QueryString("selectid") IsNot Nothing) Then
                    LoadSGAmendmentDetails()
                    PageHelper.ResetControls(eControlState.Disable, Me.uxSave)
                    PageHelper.ResetControls(eControlState.Enable, Me.uxDelete, Me.uxUpdate)
                    PageHelper.ResetControls(eControlState.Visible, Me.uxlSGApplicationId, Me.uxSGApplicationNo)

                    DisableMenuRadio()
                Else
                    ' New-entry mode, the same control state that Clear restores.
                    PageHelper.ResetControls(eControlState.Disable, Me.uxDelete, Me.uxUpdate)
                    PageHelper.ResetControls(eControlState.Enable, Me.uxSave)

                    PageHelper.ResetControls(eControlState.Hide, Me.uxlSGApplicationId, Me.uxSGApplicationNo)

                    EnableMenuRadio()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region
#Region "Events"
    ''' <summary>
    ''' Sends amendment id 0 along with the sgid from the request, the original goods amount, the
    ''' new quantity, amount and description, and the session's user and org element. CInt throws on
    ''' an empty or non-numeric quantity; the catch shows that message and no call is made. The
    ''' returned value is kept in ID and chooses the message: 0 gives "saved", any other value gives
    ''' "updated".
    ''' </summary>
    Protected Sub uxSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxSave.Click

        Try
            Dim objRequestClient As New RequestClient()
            ID = objRequestClient.SaveSGAmendment(0, Request("sgid"), uxGoodsAmount.Text,
                                                  CInt(uxNewGoodsQty.Text), uxNewGoodsAmount.Text,
                                                   uxNewGoodsDescription.Text,
                                                  SessionHelper.User.UserId, SessionHelper.SelectedAccountOrgElementId)
            If ID = 0 Then
                MessageBox.Show("Record saved successfully.")
            Else
                MessageBox.Show("Record updated successfully.")
            End If

            ' Clear puts the form back into new-entry mode, then the grid is reloaded with its
            ' status reset to "1".
            Clear()
            TradeFinanceSGGrid.SGStatus = "1"
            TradeFinanceSGGrid.LoadOngoingTasks()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Makes the same service call as Save but passes selectid as the amendment id. Without a
    ''' selectid in the query string the click does nothing. Unlike Save, it does not reload
    ''' TradeFinanceSGGrid.
    ''' </summary>
    Protected Sub uxUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxUpdate.Click
        Try
            If (Request.QueryString("selectid") IsNot Nothing) Then
                Dim objRequestClient As New RequestClient()
                ID = objRequestClient.SaveSGAmendment(Request.QueryString("selectid"), Request("sgid"), uxGoodsAmount.Text,
                                                      CInt(uxNewGoodsQty.Text), uxNewGoodsAmount.Text,
                                                     uxNewGoodsDescription.Text,
                                                    SessionHelper.User.UserId, SessionHelper.SelectedAccountOrgElementId)
                If ID = 0 Then
                    MessageBox.Show("Record saved successfully.")
                Else
                    MessageBox.Show("Record updated successfully.")
                End If
                Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Protected Sub uxSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxSearch.Click
        ' The view switch and the radio lock happen before the Try, so they stay in effect even if
        ' the search fails; Back restores them.
        Me.uxSGApplicationMV.SetActiveView(Me.uxSearchView)
        DisableMenuRadio()
        Dim dsSG As DataSet
        Try

            Dim objRequestClient As New RequestClient()

            ' In VB, CInt of a missing Session entry (Nothing) gives 0, so the search then runs
            ' with account 0.
            dsSG = objRequestClient.SearchSGAmendment(
                                          CInt(Session("HelpDesk_AccountId")),
                                     SessionHelper.SelectedAccountOrgElementId)

            ' A Nothing result leaves the grid showing whatever it had before. Tables(0) assumes
            ' that the result holds at least one table.
            If Not dsSG Is Nothing Then

                If dsSG.Tables(0).Rows.Count > 0 Then
                    Me.uxSGApplicationGrid.DataSource = dsSG
                    ' Stored so that uxSGApplicationGrid_PageIndexChanging can rebind later pages
                    ' without querying again; ViewState.Add replaces an earlier entry under the
                    ' same key.
                    Me.ViewState.Add("SGDataTable", dsSG)
                    Me.uxSGApplicationGrid.DataBind()
                Else
                    ' An empty result is still bound so the grid clears, but ViewState keeps any
                    ' dataset stored by an earlier search.
                    Me.uxSGApplicationGrid.DataSource = dsSG
                    Me.uxSGApplicationGrid.DataBind()
                    MessageBox.Show("Record does not exists.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the details result into the form. A result with no rows throws on
    ''' Rows(0), and the exception is rethrown up to Page_Load, which shows it. DBNull.ToString()
    ''' returns an empty string, so a null column and an empty value both leave the text box empty.
    ''' </summary>
    Private Sub LoadSGAmendmentDetails()
        Dim dsData As DataSet
        Try

            If (Request.QueryString("selectid") IsNot Nothing) Then

                Dim objRequestClient As New RequestClient()
                dsData = objRequestClient.Load_SGAmendmentDetails(Request.QueryString("selectid"),
                                                                       SessionHelper.SelectedAccountOrgElementId)
                If dsData IsNot Nothing Then

                    Dim dt As DataTable = dsData.Tables(0)

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("SGApplicationId").ToString())) Then
                        Me.uxSystemID.Text = dt.Rows(0)("SGApplicationId")
                    Else
                        Me.uxSystemID.Text = String.Empty

                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ApplicantName").ToString())) Then
                        Me.uxApplicantName.Text = dt.Rows(0)("ApplicantName")
                    Else
                        Me.uxApplicantName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ApplicantAddress").ToString())) Then
                        Me.uxApplicantAddress.Text = dt.Rows(0)("ApplicantAddress")
                    Else
                        Me.uxApplicantAddress.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShipperName").ToString())) Then
                        Me.uxShipperName.Text = dt.Rows(0)("ShipperName")
                    Else
                        Me.uxShipperName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ConsigneeName").ToString())) Then
                        Me.uxConsigneeName.Text = dt.Rows(0)("ConsigneeName")
                    Else
                        Me.uxConsigneeName.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ConsigneeAddress").ToString())) Then
                        Me.uxConsigneeAddress.Text = dt.Rows(0)("ConsigneeAddress")
                    Else
                        Me.uxConsigneeAddress.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("BillOfLadingNo").ToString())) Then
                        Me.uxBillOfLadingNo.Text = dt.Rows(0)("BillOfLadingNo")
                    Else
                        Me.uxBillOfLadingNo.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("VesselName").ToString())) Then
                        Me.uxVesselName.Text = dt.Rows(0)("VesselName")
                    Else
                        Me.uxVesselName.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("VoyageFlightNo").ToString())) Then
                        Me.uxVoyageFlightNo.Text = dt.Rows(0)("VoyageFlightNo")
                    Else
                        Me.uxVoyageFlightNo.Text = String.Empty
                    End If


                    'ShipmentDate
                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShipmentDate").ToString())) Then
                        Me.uxShipmentDate.Text = dt.Rows(0)("ShipmentDate")
                    Else
                        Me.uxShipmentDate.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShippingCompanyName").ToString())) Then
                        Me.uxShippingCompanyName.Text = dt.Rows(0)("ShippingCompanyName")
                    Else
                        Me.uxShippingCompanyName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsDescription").ToString())) Then
                        Me.uxGoodsDescription.Text = dt.Rows(0)("GoodsDescription")
                    Else
                        Me.uxGoodsDescription.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsQty").ToString())) Then
                        Me.uxGoodsQty.Text = dt.Rows(0)("GoodsQty")
                    Else
                        Me.uxGoodsQty.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsAmount").ToString())) Then
                        ' "##.#0" drops a zero integer part and always shows two decimals,
                        ' rounding anything beyond them: 1234.5 becomes "1234.50", 1234.567
                        ' becomes "1234.57" and 0.5 becomes ".50". The decimal separator follows
                        ' the current culture.
                        Me.uxGoodsAmount.Text = Convert.ToDecimal(dt.Rows(0)("GoodsAmount")).ToString("##.#0")
                    Else
                        Me.uxGoodsAmount.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsCurrency").ToString())) Then
                        Me.uxGoodsCurrency.Text = dt.Rows(0)("GoodsCurrency")
                    Else
                        Me.uxGoodsCurrency.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("NewSGQty").ToString())) Then
                        Me.uxNewGoodsQty.Text = dt.Rows(0)("NewSGQty")
                    Else
                        Me.uxNewGoodsQty.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("NewSGAmount").ToString())) Then
                        ' Uses the same "##.#0" formatting as the original amount; LoadByGrid, by
                        ' contrast, shows GoodsAmount unformatted.
                        Me.uxNewGoodsAmount.Text = Convert.ToDecimal(dt.Rows(0)("NewSGAmount")).ToString("##.#0")
                    Else
                        Me.uxNewGoodsAmount.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("NewGoodsDescription").ToString())) Then
                        Me.uxNewGoodsDescription.Text = dt.Rows(0)("NewGoodsDescription")
                    Else
                        Me.uxNewGoodsDescription.Text = String.Empty
                    End If

                    ' Fills the label that Initialize makes visible in edit mode; Request here
                    ' also searches form and cookies, unlike the QueryString check above.
                    Me.uxSGApplicationNo.Text = Request("selectid")

                    dt = Nothing

                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Both ids start at 0, since Nothing for an Integer is 0. The selectid string converts
    ''' implicitly to Integer, so a non-numeric value throws and lands in the catch. The button is
    ''' enabled only in edit mode and carries the confirmation attached in Initialize.
    ''' </summary>
    Protected Sub uxDelete_Click(sender As Object, e As EventArgs) Handles uxDelete.Click

        Dim iSGAmendmentId As Integer = Nothing
        Dim iSGApplicationId As Integer = Nothing
        Try

            If (Request.QueryString("selectid") IsNot Nothing) Then

                If (Not String.IsNullOrEmpty(Request.QueryString("selectid"))) Then
                    iSGAmendmentId = Request.QueryString("selectid")

                End If

                If (Not String.IsNullOrEmpty(uxSystemID.Text)) Then
                    iSGApplicationId = Convert.ToInt32(uxSystemID.Text)
                End If

                Dim objRequestClient As New RequestClient()
                objRequestClient.DeleteSGAmendment(iSGAmendmentId, iSGApplicationId, SessionHelper.SelectedAccountOrgElementId)

            End If
            ' The message and Clear come after the If block, so they run whether or not the
            ' service call was made.
            Pelravia.UserControls.MessageBox.Show("Record deleted successfully.")
            Clear()
        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the form to new-entry mode, the same control state Initialize sets when there is no
    ''' selectid. uxShipmentDate is emptied separately, and uxSGApplicationNo is only hidden, so its
    ''' text remains. The query string is unchanged, but Initialize acts only on the first load, so
    ''' later postbacks do not re-enter edit mode.
    ''' </summary>
    Private Sub Clear()

        Try
            PageHelper.ResetControls(eControlState.Empty,
                                     Me.uxApplicantAddress,
                                     Me.uxApplicantName,
                                     Me.uxBillOfLadingNo,
                                     Me.uxNewGoodsDescription,
                                     Me.uxNewGoodsQty,
                                     Me.uxNewGoodsAmount,
                                     Me.uxConsigneeAddress,
                                     Me.uxConsigneeName,
                                     Me.uxGoodsAmount,
                                     Me.uxGoodsDescription,
                                     Me.uxGoodsQty,
                                     Me.uxShipperName,
                                     Me.uxShippingCompanyName,
                                     Me.uxVesselName,
                                     Me.uxVoyageFlightNo,
                                     Me.uxGoodsCurrency,
                                     Me.uxShippingDocumentNo,
                                     Me.uxSystemID)

            uxShipmentDate.Text = String.Empty
            PageHelper.ResetControls(eControlState.Disable, Me.uxDelete, Me.uxUpdate)
            PageHelper.ResetControls(eControlState.Enable, Me.uxSave)

            PageHelper.ResetControls(eControlState.Hide, Me.uxlSGApplicationId, Me.uxSGApplicationNo)

            EnableMenuRadio()
        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Cancel only resets the form; it neither leaves the page nor changes the active view.
    ''' </summary>
    Protected Sub uxCancel_Click(sender As Object, e As EventArgs) Handles uxCancel.Click
        Try
            Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' uxlSGApplicationId is visible only in edit mode (shown by Initialize, hidden by Clear). The
    ''' radios therefore stay locked while an existing amendment is open and are unlocked otherwise,
    ''' undoing the lock that Search applied.
    ''' </summary>
    Protected Sub uxBack_Click(sender As Object, e As EventArgs) Handles uxBack.Click
        Try
            Me.uxSGApplicationMV.SetActiveView(Me.uxMainView)
            If (Me.uxlSGApplicationId.Visible) Then
                DisableMenuRadio()
            Else
                EnableMenuRadio()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the application fields from the SG record named by sgid, reading only
    ''' Tables(0).Rows(0); an empty result throws and is rethrown up to Page_Load. Unlike
    ''' LoadSGAmendmentDetails, it sets ShippingDocumentNo and leaves the new goods fields
    ''' untouched.
    ''' </summary>
    Private Sub LoadByGrid()
        Dim dsData As DataSet
        Try

            If (Request.QueryString("sgid") IsNot Nothing) Then

                Dim objRequestClient As New RequestClient()
                dsData = objRequestClient.Load_BySGGrid(Request.QueryString("sgid"),
                                                                       SessionHelper.SelectedAccountOrgElementId)
                If dsData IsNot Nothing Then

                    Dim dt As DataTable = dsData.Tables(0)

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("SGApplicationId").ToString())) Then
                        ' The test reads "SGApplicationId" and this line reads "SGApplicationID";
                        ' DataRow lookup by column name ignores case when no two columns differ
                        ' only by case, so both find the same column.
                        Me.uxSystemID.Text = dt.Rows(0)("SGApplicationID")
                    Else
                        Me.uxSystemID.Text = String.Empty

                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ApplicantName").ToString())) Then
                        Me.uxApplicantName.Text = dt.Rows(0)("ApplicantName")
                    Else
                        Me.uxApplicantName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ApplicantAddress").ToString())) Then
                        Me.uxApplicantAddress.Text = dt.Rows(0)("ApplicantAddress")
                    Else
                        Me.uxApplicantAddress.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShipperName").ToString())) Then
                        Me.uxShipperName.Text = dt.Rows(0)("ShipperName")
                    Else
                        Me.uxShipperName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ConsigneeName").ToString())) Then
                        Me.uxConsigneeName.Text = dt.Rows(0)("ConsigneeName")
                    Else
                        Me.uxConsigneeName.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ConsigneeAddress").ToString())) Then
                        Me.uxConsigneeAddress.Text = dt.Rows(0)("ConsigneeAddress")
                    Else
                        Me.uxConsigneeAddress.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("BillOfLadingNo").ToString())) Then
                        Me.uxBillOfLadingNo.Text = dt.Rows(0)("BillOfLadingNo")
                    Else
                        Me.uxBillOfLadingNo.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("VesselName").ToString())) Then
                        Me.uxVesselName.Text = dt.Rows(0)("VesselName")
                    Else
                        Me.uxVesselName.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("VoyageFlightNo").ToString())) Then
                        Me.uxVoyageFlightNo.Text = dt.Rows(0)("VoyageFlightNo")
                    Else
                        Me.uxVoyageFlightNo.Text = String.Empty
                    End If


                    'ShipmentDate
                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShipmentDate").ToString())) Then
                        Me.uxShipmentDate.Text = dt.Rows(0)("ShipmentDate")
                    Else
                        Me.uxShipmentDate.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShippingCompanyName").ToString())) Then
                        Me.uxShippingCompanyName.Text = dt.Rows(0)("ShippingCompanyName")
                    Else
                        Me.uxShippingCompanyName.Text = String.Empty
                    End If

                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsDescription").ToString())) Then
                        Me.uxGoodsDescription.Text = dt.Rows(0)("GoodsDescription")
                    Else
                        Me.uxGoodsDescription.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsQty").ToString())) Then
                        Me.uxGoodsQty.Text = dt.Rows(0)("GoodsQty")
                    Else
                        Me.uxGoodsQty.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsAmount").ToString())) Then
                        ' GoodsAmount is copied in its default string form, without the "##.#0"
                        ' formatting used by the details loader.
                        Me.uxGoodsAmount.Text = dt.Rows(0)("GoodsAmount")
                    Else
                        Me.uxGoodsAmount.Text = String.Empty
                    End If


                    If (Not String.IsNullOrEmpty(dt.Rows(0)("GoodsCurrency").ToString())) Then
                        Me.uxGoodsCurrency.Text = dt.Rows(0)("GoodsCurrency")
                    Else
                        Me.uxGoodsCurrency.Text = String.Empty
                    End If

                    'ShippingDocumentNo
                    If (Not String.IsNullOrEmpty(dt.Rows(0)("ShippingDocumentNo").ToString())) Then
                        Me.uxShippingDocumentNo.Text = dt.Rows(0)("ShippingDocumentNo")
                    Else
                        Me.uxShippingDocumentNo.Text = String.Empty
                    End If


                    dt = Nothing

                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Each radio redirects to the amendment page for its type with an empty query string;
    ''' Response.Redirect ends the request, so nothing after it runs.
    ''' </summary>
    Protected Sub uxLC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxLC.CheckedChanged
        Response.Redirect("~/LCAmendment.aspx?")

    End Sub
    Protected Sub uxSG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxSG.CheckedChanged

        ' Reloading this same page drops sgid and selectid, which starts a fresh new-entry form.
        Response.Redirect("~/SG/SGAmendment.aspx?")


    End Sub
    Protected Sub uxBG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxBG.CheckedChanged

        Response.Redirect("~/BG/BGAmendment.aspx?")

    End Sub
    ''' <summary>
    ''' The radios are enabled in new-entry mode and disabled in edit mode and in the search view.
    ''' </summary>
    Protected Sub EnableMenuRadio()
        Me.uxLC.Enabled = True
        Me.uxSG.Enabled = True
        Me.uxBG.Enabled = True
    End Sub
    Protected Sub DisableMenuRadio()
        Me.uxLC.Enabled = False
        Me.uxSG.Enabled = False
        Me.uxBG.Enabled = False
    End Sub
    ''' <summary>
    ''' Rebinds from the dataset stored by the last search that found rows; if none was stored,
    ''' DataSource is Nothing and the grid binds empty.
    ''' </summary>
    Protected Sub uxSGApplicationGrid_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles uxSGApplicationGrid.PageIndexChanging
        Me.uxSGApplicationGrid.PageIndex = e.NewPageIndex
        Me.uxSGApplicationGrid.DataSource = Me.ViewState("SGDataTable")
        Me.uxSGApplicationGrid.DataBind()
    End Sub
End Class
