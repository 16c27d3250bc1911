Namespace Cylaza.Mediware.CAS.Core
    ' The master creates these and calls none of their members.
    Public Class Criteria
    End Class

    Public Class DoctorDto
    End Class

    Public Class SpecialityDto
    End Class
End Namespace
