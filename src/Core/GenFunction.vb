Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Appends a dated entry to the log file that Web.config's "LogFile" setting names.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal extra1 As String, ByVal extra2 As String)
            Dim path As String = HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFile"))
            File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & vbCrLf & ex.ToString() & vbCrLf)
        End Sub

        ' Sends a request whose session holds no user to the sign-in page that Web.config's
        ' "SignInUrl" setting names, and lets a signed-in one through. The redirect ends no thread,
        ' since the callers' catch blocks would swallow the abort; the page, which needs a
        ' signed-in user, is hidden so that it renders nothing.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Len(context.Session("UserCode")) <= 0 Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), False)
                CType(context.Handler, Page).Visible = False
            End If
        End Sub
    End Class
End Namespace
