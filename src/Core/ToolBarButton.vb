' One toolbar link: caption, target URL, element id and tooltip, which the toolbar control
' renders.
Namespace Cylaza.Mediware.CAS.Core
    Public Class ToolBarButton
        Public Property ButtonCaption As String
        Public Property ButtonUrl As String
        Public Property ButtonId As String
        Public Property ButtonTooltip As String
    End Class
End Namespace
