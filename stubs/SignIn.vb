' Stand-in for the product's own sign-in, which is not here. It asks for a user name only, with no password,
' and signs that name in through Forms authentication, back to ReturnUrl.

Public Class SignIn
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userName As String = context.Request.Form("UserName")
        If context.Request.HttpMethod = "POST" AndAlso Not String.IsNullOrEmpty(userName) Then
            FormsAuthentication.RedirectFromLoginPage(userName, False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><form method=""post"">User name <input name=""UserName"" /> <input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
