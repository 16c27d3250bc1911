' STAND-IN for the product's sign-in, which is not part of this program. It puts the six session
' values that the House Keeping pages read into the session, taken as they come from the form or
' query string, and checks no password. Web.config maps it at /SignIn.axd.

Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Private Shared ReadOnly Fields() As String = {"HoCode", "UserCode", "UserName", "UserRealName", "Designation", "OutletCode"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim request As HttpRequest = context.Request
        Dim returnUrl As String = request("ReturnUrl")
        If Len(request("UserCode")) > 0 Then
            For Each field As String In Fields
                context.Session(field) = request(field) & ""
            Next
            context.Response.Redirect(IIf(Len(returnUrl) > 0, returnUrl, "~/HK/Default.aspx"), False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><h1>Sign in (stand-in)</h1><form method='post'>")
        For Each field As String In Fields
            context.Response.Write("<p><label>" & field & " <input name='" & field & "' /></label></p>")
        Next
        context.Response.Write("<input type='submit' value='Sign in' /></form></body></html>")
    End Sub
End Class
