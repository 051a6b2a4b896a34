' Stand-in for the bank's sign-in, which belongs to another part of its system and is not rebuilt
' here. /SignIn.axd?userid=7&accountid=100&orgelementid=1 puts the user, the customer account and
' its org element into the session, then opens the SG amendment page.
Public Class SignIn
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Pelravia.Bank.SessionHelper.User = New Pelravia.Bank.SessionUser With {.UserId = CInt(context.Request("userid"))}
        Pelravia.Bank.SessionHelper.SelectedAccountOrgElementId = CInt(context.Request("orgelementid"))
        context.Session("HelpDesk_AccountId") = context.Request("accountid")
        context.Response.Redirect("~/SG/SGAmendment.aspx")
    End Sub
End Class
