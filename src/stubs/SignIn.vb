Imports System.Web
Imports System.Web.SessionState

' Stand-in for the program's sign-in page, which is not part of this screen. It asks for a user
' code, keeps it in Session("UserCode") and goes back to the page that sent the user here.
Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" AndAlso context.Request.Form("UserCode") <> "" Then
            context.Session("UserCode") = context.Request.Form("UserCode")
            context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "~/"))
        Else
            context.Response.Write("<html><head><title>Sign in</title></head><body><form method=""post"">" &
                "<label>User code <input name=""UserCode"" autofocus /></label> <input type=""submit"" value=""Sign in"" /></form></body></html>")
        End If
    End Sub
End Class
