' Carries the one radiology setting that RadiologyBLL reads for an outlet.
Namespace Cylaza.Mediware.CAS.Core
    Public Class RadiologyParameterDTO
        Public Property orderAcceptenceRequResultEntry As String
    End Class
End Namespace
