Imports System.Security.Cryptography
Imports System.Text

Namespace CpuLicensing

    ''' <summary>The loaded licence as it stands on this machine: an activation counts only for this machine's identity.</summary>
    Public Class SecureCpuLicense
        Private ReadOnly _license As LicenseStorage.LicenseFile

        Private Sub New(license As LicenseStorage.LicenseFile)
            _license = license
        End Sub

        Public Shared Function Read() As SecureCpuLicense
            Return New SecureCpuLicense(LicenseStorage.LicenseFile.Current())
        End Function

        Public Function GetState() As LicenseStates.CpuLicenseState
            Return _license.GetState()
        End Function

        ''' <summary>This machine's identity: a hash of its name, processor count and processor model.</summary>
        Public Shared Function MachineId() As String
            Dim cpu = ""
            If IO.File.Exists("/proc/cpuinfo") Then
                cpu = IO.File.ReadAllLines("/proc/cpuinfo").FirstOrDefault(Function(l) l.StartsWith("model name"))
            Else
                cpu = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER")
            End If
            Using sha As SHA256 = SHA256.Create()
                Dim hash = sha.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.ProcessorCount & "|" & cpu))
                Return BitConverter.ToString(hash, 0, 8).Replace("-", "")
            End Using
        End Function
    End Class
End Namespace
