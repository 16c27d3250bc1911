Namespace Cylaza.Mediware.CAS.Domain
    Public Class HouseKeepingBLL
        ' The hospital's outlets of one module.
        Public Function GetHKoutlets(ByVal ModuleCode As String, ByVal HoCode As String) As DataTable
            Return GetTable("SELECT OU_Code, OUC_DESC FROM Outlet WHERE Module = @p0 AND HoCode = @p1", ModuleCode, HoCode)
        End Function

        ' The nursing stations that have beds.
        Public Function GetNursingStationOnBed(ByVal NsCode As String) As DataTable
            Return GetTable("SELECT N.NS_CODE, N.NSC_DESC FROM NursingStation N WHERE EXISTS (SELECT 1 FROM Bed B WHERE B.NS_CODE = N.NS_CODE)")
        End Function

        Public Function GetBuilding(ByVal BuildCode As String) As DataTable
            Return GetTable("SELECT BUILD_CODE, BUILD_NAME FROM Building")
        End Function

        Public Function GetFloor(ByVal FloorCode As String) As DataTable
            Return GetTable("SELECT FLOOR_CODE, FLOOR_DESC FROM Floor")
        End Function

        ' The locations, narrowed by a condition that the caller writes against the alias L.
        Public Function RetriveHKLocation(ByVal LocationCode As String, ByVal Condition As String) As DataTable
            Return GetTable("SELECT L.HL_CODE, L.HLC_LOCATION FROM HKLocation L WHERE 1 = 1" & Condition)
        End Function
    End Class
End Namespace
