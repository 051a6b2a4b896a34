Namespace Pelravia.UserControls

    Public Class MessageBox
        ''' <summary>
        ''' Shows the message to the user in a JavaScript alert once the current page has loaded.
        ''' </summary>
        Public Shared Sub Show(ByVal message As String)
            Dim page As Page = CType(HttpContext.Current.Handler, Page)
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), message,
                                                    "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

        ''' <summary>
        ''' Makes the button ask the user to confirm before it posts.
        ''' </summary>
        Public Shared Sub AddDeleteConfirmation(ByVal button As Button)
            button.OnClientClick = "return confirm('Are you sure you want to delete this record?');"
        End Sub
    End Class
End Namespace
