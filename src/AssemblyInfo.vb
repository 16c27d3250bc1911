' The product's logo, licence type and footer note that the master writes into the page, read
' from Web.config's appSettings.
Public Class AssemblyInfo
    Public Shared Function GetProductLogo() As String
        Return ConfigurationManager.AppSettings("ProductLogo")
    End Function

    Public Shared Function GetLicenseType() As String
        Return ConfigurationManager.AppSettings("LicenseType")
    End Function

    Public Shared Function GetApplicationFooterNote() As String
        Return ConfigurationManager.AppSettings("ApplicationFooterNote")
    End Function
End Class
