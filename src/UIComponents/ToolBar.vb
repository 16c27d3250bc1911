' Renders a toolbar div with one anchor for each ToolBarButton, in list order; the div's class
' marks auto-hide, and captions are written only when ShowCaption is set.
Imports Cylaza.Mediware.CAS.Core

Namespace ASP
    ' The toolbar user control: one link for each button.
    Public Class uicomponents_toolbar_ascx
        Inherits System.Web.UI.UserControl

        Public Property Autohide As Boolean
        Public Property ShowCaption As Boolean
        ''' <summary>
        ''' Starts as an empty list, so a toolbar with no buttons renders an empty div.
        ''' </summary>
        Public Property ToolButtonList As New List(Of ToolBarButton)

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, IIf(Autohide, "ToolBar Autohide", "ToolBar"))
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            For Each button As ToolBarButton In ToolButtonList
                ' Attributes added before RenderBeginTag attach to that tag, so each button's id,
                ' href and title land on its own anchor.
                writer.AddAttribute(HtmlTextWriterAttribute.Id, button.ButtonId)
                writer.AddAttribute(HtmlTextWriterAttribute.Href, button.ButtonUrl)
                writer.AddAttribute(HtmlTextWriterAttribute.Title, button.ButtonTooltip)
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                If ShowCaption Then
                    writer.WriteEncodedText(button.ButtonCaption)
                End If
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub
    End Class
End Namespace
