' Carries one Hospital table row as HospitalBLL.Retrieve fills it: name, four address lines and a
' login validity interval.
Namespace Cylaza.Mediware.CAS.Core
    Public Class HospitalDto
        Public Property HospitalName As String
        Public Property HospitalAddress1 As String
        Public Property HospitalAddress2 As String
        Public Property HospitalAddress3 As String
        Public Property HospitalAddress4 As String
        Public Property UserLoginValidityIntervel As Integer
    End Class
End Namespace
