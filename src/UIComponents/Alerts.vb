Namespace ASP
    ' The alerts user control: carries its module and ping interval to the page's script.
    Public Class uicomponents_alerts_ascx
        Inherits System.Web.UI.UserControl

        Public Property CurrentModule As String
        Public Property PingInterval As Integer

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute("data-module", CurrentModule)
            writer.AddAttribute("data-ping-interval", PingInterval.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            writer.RenderEndTag()
        End Sub
    End Class
End Namespace
