Imports System.Web
Imports System.Web.SessionState

' Stand-in for the hospital program's sign-in, which this project does not hold: no password and no
' user store. A submitted user name is kept in the session, as GenFunction.CheckSession reads it, and
' the browser goes back to the page it came from.
Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userName = context.Request.Form("UserName")
        If Not String.IsNullOrEmpty(userName) Then
            context.Session("UserName") = userName
            context.Response.Redirect(context.Request.QueryString("ReturnUrl"))
        End If
        context.Response.Write("<html><body><form method=""post""><label>User name <input name=""UserName"" /></label>" &
                               " <input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
