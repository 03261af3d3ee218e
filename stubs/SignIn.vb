' Stand-in for the site's sign-in, which is no part of this code: SignIn.ashx?ClientId=N signs in
' client N and opens the page.
Public Class SignIn
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable() As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Pelravia.SessionHelper.LoggedInClientId = CInt(context.Request.QueryString("ClientId"))
        context.Response.Redirect("ExchangeWalletMapping.aspx")
    End Sub
End Class
