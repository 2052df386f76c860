' Stand-in for the hospital system's sign-in service, served at ~/Login.aspx. It checks no password: it puts
' the session values that the lab result screen reads, from the plain form or the query string, and returns
' to ReturnUrl.
Imports System.Web
Imports System.Web.SessionState

Public Class LoginStandIn
    Implements IHttpHandler, IRequiresSessionState

    Private Shared ReadOnly SessionKeys() As String = {"UserCode", "UserName", "HoCode", "LbCode", "OutletCode"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim returnUrl As String = context.Request("ReturnUrl")
        If Not String.IsNullOrEmpty(context.Request("UserCode")) Then
            For Each key As String In SessionKeys
                context.Session(key) = context.Request(key)
            Next
            If Not String.IsNullOrEmpty(returnUrl) Then
                context.Response.Redirect(returnUrl, False)
                Return
            End If
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><h3>Sign in</h3><p>Signed in: " & HttpUtility.HtmlEncode(context.Session("UserCode")) & "</p>")
        context.Response.Write("<form method=""post"" action=""?ReturnUrl=" & HttpUtility.UrlEncode(returnUrl) & """>")
        For Each key As String In SessionKeys
            context.Response.Write("<p><label>" & key & " <input name=""" & key & """ /></label></p>")
        Next
        context.Response.Write("<input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
