Namespace Cylaza.Mediware.CAS.Domain
    ' The master creates these and calls none of their members.
    Public Class SettingsBLL
    End Class

    Public Class DoctorBLL
    End Class

    Public Class MultiHospitalBLL
    End Class

    Public Class SpecialityBLL
    End Class

    Public Class AppsettingsBLL
    End Class
End Namespace
