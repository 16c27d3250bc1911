Namespace Cylaza.Mediware.CAS.Domain
    Public Class MenuBLL
        ' The menus of one module and kind ("MM" side menu, "TM" top menu) that the user has
        ' rights to in the hospital, ordered by group.
        Public Function GetUserMenuData(ByVal HoCode As String, ByVal UserCode As String, ByVal UserName As String, ByVal ModuleCode As String, ByVal Mode As String, ByVal MenuKind As String) As DataTable
            Return GetTable("SELECT M.MenuId, M.MenuName, M.MenuUrl, M.MenuGroupId, M.MenuGroup, M.ReportCode, M.Module, M.WMC_TOOLBUTTON, M.CMENU_UNIQUEID" &
                            " FROM Menu M JOIN UserMenuRight R ON R.MenuId = M.MenuId" &
                            " WHERE R.HoCode = @p0 AND R.UserCode = @p1 AND M.Module = @p2 AND M.MenuKind = @p3" &
                            " ORDER BY M.MenuGroupId, M.MenuId", HoCode, UserCode, ModuleCode, MenuKind)
        End Function
    End Class
End Namespace
