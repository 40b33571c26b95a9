Namespace Reactivation
    ''' <summary>A reactivation code is the licence server's signature of this software and machine, after a deactivation.</summary>
    Public Class ProcessReactivate
        ''' <summary>Brings a deactivated licence back when _code verifies; anything else is refused and changes nothing.</summary>
        Public Shared Function GetReactivationStatus(_code As String) As Boolean
            Dim _license = LicenseStorage.LicenseFile.Current()
            If Not _license.Deactivated OrElse Not Crypto.Verify("Reactivate|" & SoftwareName & "|" & CpuLicensing.SecureCpuLicense.MachineId(), _code) Then Return False
            _license.Deactivated = False
            _license.Save()
            Return True
        End Function
    End Class
End Namespace
