' Stand-in for the larger program's sign-in service, which is not rebuilt here. Served at ~/Login.aspx:
' it takes a user code, puts it into Session("UserCode") and sends the user back to ReturnUrl.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userCode As String = context.Request("UserCode")
        If String.IsNullOrEmpty(userCode) Then
            context.Response.ContentType = "text/html"
            context.Response.Write("<form method=""get"" action=""Login.aspx"">User code <input name=""UserCode"" />" &
                "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(context.Request("ReturnUrl")) & """ />" &
                "<input type=""submit"" value=""Sign in"" /></form>")
        Else
            context.Session("UserCode") = userCode
            context.Response.Redirect(context.Request("ReturnUrl"))
        End If
    End Sub
End Class
