' Reads every row of the Hospital table through DataAccess.GetTable and maps each to a
' HospitalDto, in the order the database returns them.
Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain
    Public Class HospitalBLL
        Public Function Retrieve(ByVal crit As Criteria) As List(Of HospitalDto)
            Dim list As New List(Of HospitalDto)
            For Each dr As DataRow In GetTable("SELECT HospitalName, HospitalAddress1, HospitalAddress2, HospitalAddress3, HospitalAddress4, UserLoginValidityIntervel FROM Hospital").Rows
                list.Add(New HospitalDto With {
                    .HospitalName = dr("HospitalName"),
                    .HospitalAddress1 = dr("HospitalAddress1"),
                    .HospitalAddress2 = dr("HospitalAddress2"),
                    .HospitalAddress3 = dr("HospitalAddress3"),
                    .HospitalAddress4 = dr("HospitalAddress4"),
                    .UserLoginValidityIntervel = dr("UserLoginValidityIntervel")})
            Next
            ' An empty Hospital table gives an empty list, not Nothing.
            Return list
        End Function
    End Class
End Namespace
