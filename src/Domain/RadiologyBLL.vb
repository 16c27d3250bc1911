' Looks up one outlet's radiology setting by hospital and outlet code and wraps it in a DTO; when
' several rows match, only the first is read.
Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain
    Public Class RadiologyBLL
        ' The outlet's radiology settings; an outlet with none gives an empty DTO.
        Public Function GetRadiologyParaMeterSettings(ByVal HoCode As String, ByVal OutletCode As String) As RadiologyParameterDTO
            Dim dto As New RadiologyParameterDTO
            Dim dt As DataTable = GetTable("SELECT orderAcceptenceRequResultEntry FROM RadiologyParameter WHERE HoCode = @p0 AND OutletCode = @p1", HoCode, OutletCode)
            ' With no row the property stays Nothing.
            If dt.Rows.Count > 0 Then
                dto.orderAcceptenceRequResultEntry = dt.Rows(0)("orderAcceptenceRequResultEntry").ToString()
            End If
            Return dto
        End Function
    End Class
End Namespace
