Namespace Pelravia.Bank

    ''' <summary>
    ''' The signed-in help desk user.
    ''' </summary>
    Public Class SessionUser
        Public Property UserId As Integer
    End Class

    ''' <summary>
    ''' What the help desk keeps in the session of the signed-in user.
    ''' </summary>
    Public Class SessionHelper
        Public Shared Property User As SessionUser
            Get
                Return CType(HttpContext.Current.Session("HelpDesk_User"), SessionUser)
            End Get
            Set(ByVal value As SessionUser)
                HttpContext.Current.Session("HelpDesk_User") = value
            End Set
        End Property

        ''' <summary>
        ''' The org element of the customer account that the help desk works on.
        ''' </summary>
        Public Shared Property SelectedAccountOrgElementId As Integer
            Get
                Return CInt(HttpContext.Current.Session("HelpDesk_OrgElementId"))
            End Get
            Set(ByVal value As Integer)
                HttpContext.Current.Session("HelpDesk_OrgElementId") = value
            End Set
        End Property
    End Class
End Namespace
