' Stand-in for the hospital system's sign-in, which is not part of this page. It asks only for a
' user name (no password, no list of users), keeps it in the session under the key that
' GenFunction.CheckSession reads, and returns to the page that sent the visitor here.
Imports System.Web
Imports System.Web.SessionState
Imports Cylaza.Sysatro.CAS.Core

Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        ' Without a way back, the site's root, which leads to the page.
        Dim returnUrl As String = If(String.IsNullOrEmpty(context.Request.QueryString("ReturnUrl")), "/", context.Request.QueryString("ReturnUrl"))
        Dim userName As String = context.Request.Form("UserName")
        If context.Request.HttpMethod = "POST" AndAlso Not String.IsNullOrEmpty(userName) Then
            context.Session(GenFunction.SessionUserKey) = userName
            context.Response.Redirect(returnUrl, False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body>" &
            "<form method=""post"" action=""?ReturnUrl=" & HttpUtility.HtmlAttributeEncode(HttpUtility.UrlEncode(returnUrl)) & """>" &
            "<label>User name <input name=""UserName"" autofocus=""autofocus"" /></label> <button type=""submit"">Sign in</button>" &
            "</form></body></html>")
    End Sub
End Class
