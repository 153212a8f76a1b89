' Stand-in for the vendor's licence server, which can't be had here: it refuses every key.
Namespace VendorLicensing
    Public Module LicenseServer
        Public Function Accepts(ByVal registrationKey As String) As Boolean
            Return False
        End Function
    End Module
End Namespace
