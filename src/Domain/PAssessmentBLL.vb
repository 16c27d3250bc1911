Namespace Cylaza.Mediware.CAS.Domain
    Public Class PAssessmentBLL
        ' The hospital's bill-history base URL; a hospital with none gives an empty string.
        Public Function GetBillHistoryUrl(ByVal HoCode As String) As String
            Dim dt As DataTable = GetTable("SELECT BillHistoryUrl FROM BillHistorySetting WHERE HoCode = @p0", HoCode)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("BillHistoryUrl").ToString()
            End If
            Return ""
        End Function
    End Class
End Namespace
