' Stand-in for the larger program's sign-in page, not part of the page: it signs in whoever it is told.
Imports System.Web
Imports System.Web.SessionState

' Puts the given user and outlet codes into the session, then sends the browser back to ReturnUrl.
' Without a user it answers a form that asks for them.
Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim request As HttpRequest = context.Request
        If String.IsNullOrEmpty(request("User")) Then
            context.Response.Write("<form method=""get"">User <input name=""User"" /> OutletCode <input name=""OutletCode"" />" &
                " PHCode <input name=""PHCode"" /> IndentOutletCode <input name=""IndentOutletCode"" />" &
                " <input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(request("ReturnUrl")) & """ /><input type=""submit"" value=""Sign in"" /></form>")
            Return
        End If
        context.Session("UserId") = request("User")
        context.Session("OutletCode") = request("OutletCode")
        context.Session("PHCode") = request("PHCode")
        context.Session("IndentOutletCode") = request("IndentOutletCode")
        context.Response.Redirect(request("ReturnUrl"))
    End Sub
End Class
