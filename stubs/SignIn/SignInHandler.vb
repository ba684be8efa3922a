' Stand-in for the larger application's sign-in service, which is not part of this project: /signin.aspx
' asks for a user ID, keeps it as Session("UserID") and returns to the page it was sent from.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim ReturnUrl As String = If(context.Request.QueryString("ReturnUrl"), "/")
        Dim UserID As String = context.Request.Form("UserID")
        If Not String.IsNullOrEmpty(UserID) Then
            context.Session("UserID") = UserID
            context.Response.Redirect(ReturnUrl, False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign In</title></head><body><form method=""post"">" &
            "<label>User ID <input name=""UserID"" autofocus /></label> <input type=""submit"" value=""Sign In"" /></form></body></html>")
    End Sub
End Class
