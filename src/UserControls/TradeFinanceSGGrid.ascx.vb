Imports Pelravia.Bank
Imports MelleLio.WsHelpDesk.Proxy

''' <summary>
''' The ongoing tasks: the signed-in org's SG applications of one status, each with a link that
''' opens it on the page that holds the grid (its script variable _sgpage).
''' </summary>
Partial Public Class UserControls_TradeFinanceSGGrid
    Inherits System.Web.UI.UserControl

    Protected WithEvents uxOngoingTasksGrid As Global.System.Web.UI.WebControls.GridView

    Public Property SGStatus As String

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The page's Load, which sets SGStatus, runs before this one.
        If (Not IsPostBack) Then
            LoadOngoingTasks()
        End If
    End Sub

    Public Sub LoadOngoingTasks()
        Dim objRequestClient As New RequestClient()
        uxOngoingTasksGrid.DataSource = objRequestClient.Load_SGOngoingTasks(SGStatus, SessionHelper.SelectedAccountOrgElementId)
        uxOngoingTasksGrid.DataBind()
    End Sub
End Class
