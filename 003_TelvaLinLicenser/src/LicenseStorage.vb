Imports System.IO
Imports TelvaLin.Licenser.LicenseStates

Namespace LicenseStates
    Public Enum CpuLicenseState
        CpuCustom
        CpuTrial
        CpuActivated
        CpuExpired
        CpuWrongClock
        PrepareActivated
    End Enum
End Namespace

Namespace LicenseStorage

    ''' <summary>
    ''' The stored licence of this software: the trial's start, the runs so far, the clock of the last
    ''' run, a deactivation and the activation. Loading a licence counts the run that a host started;
    ''' loading the current licence again counts nothing, but only the last loaded path is kept.
    ''' </summary>
    Public Class LicenseFile
        Private Shared _current As LicenseFile

        ''' <summary>The lock mode the licence is judged by, handed on by Licenser.LockMode.</summary>
        Public Shared Property LockMode As LockModes = LockModes.Custom

        Private _path As String
        Private _wrongClock As Boolean
        Public Property TrialStart As Date = Now
        Public Property LastRun As Date = Now
        Public Property Runs As Integer
        Public Property Deactivated As Boolean
        Public Property Activation As String = ""

        Public ReadOnly Property ExpirationDays As Integer
            Get
                Return mduGeneralParameters.ExpirationDays
            End Get
        End Property

        Public ReadOnly Property Executions As Integer
            Get
                Return mduGeneralParameters.Executions
            End Get
        End Property

        Public Function GetRunningDays() As Integer
            Return (Now.Date - TrialStart.Date).Days
        End Function

        Public Function GetExecutions() As Integer
            Return Runs
        End Function

        ''' <summary>Where this software's licence is stored when no licence file stands in the application folder.</summary>
        Public Shared Function StoredPath() As String
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TelvaLin", mduGeneralParameters.SoftwareName & ".lic")
        End Function

        ''' <summary>The licence loaded last, or else the stored one.</summary>
        Public Shared Function Current() As LicenseFile
            If _current Is Nothing Then Load(StoredPath())
            Return _current
        End Function

        ''' <summary>Reads the licence at _path (a new trial when there is none), counts this run and makes it Current.</summary>
        Public Shared Function Load(_path As String) As LicenseFile
            If _current IsNot Nothing AndAlso _current._path = _path Then Return _current
            Dim lic As New LicenseFile With {._path = _path}
            If File.Exists(_path) Then
                For Each line In File.ReadAllLines(_path)
                    Dim pair = line.Split(New Char() {"="c}, 2)
                    If pair.Length < 2 Then Continue For
                    Select Case pair(0)
                        Case "TrialStart" : lic.TrialStart = Date.Parse(pair(1), Nothing, Globalization.DateTimeStyles.RoundtripKind)
                        Case "LastRun" : lic.LastRun = Date.Parse(pair(1), Nothing, Globalization.DateTimeStyles.RoundtripKind)
                        Case "Runs" : lic.Runs = CInt(pair(1))
                        Case "Deactivated" : lic.Deactivated = CBool(pair(1))
                        Case "Activation" : lic.Activation = pair(1)
                    End Select
                Next
            End If
            ' A clock behind the last run is kept as it was found, so the last run is not moved back.
            lic._wrongClock = Now < lic.LastRun
            If Not lic._wrongClock Then lic.LastRun = Now
            lic.Runs += 1
            lic.Save()
            _current = lic
            Return lic
        End Function

        Public Sub Save()
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(_path)))
            File.WriteAllLines(_path, {"TrialStart=" & TrialStart.ToString("o"), "LastRun=" & LastRun.ToString("o"),
                                       "Runs=" & Runs, "Deactivated=" & Deactivated, "Activation=" & Activation})
        End Sub

        ''' <summary>Whether the stored activation is the licence server's, for this software on this machine.</summary>
        Public Function IsActivated() As Boolean
            Return Crypto.Verify(mduGeneralParameters.SoftwareName & "|" & CpuLicensing.SecureCpuLicense.MachineId(), Activation)
        End Function

        ''' <summary>Stores licence as the activation when it verifies for this software on this machine.</summary>
        Public Function Activate(licence As String) As Boolean
            Dim previous = Activation
            Activation = licence
            If IsActivated() Then
                Save()
                Return True
            End If
            Activation = previous
            Return False
        End Function

        ''' <summary>Deactivates an activated licence: the code to send for reactivation, or Nothing when it is not activated.</summary>
        Public Function Deactivate() As String
            If Deactivated OrElse Not IsActivated() Then Return Nothing
            Deactivated = True
            Save()
            Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("Deactivated|" & mduGeneralParameters.SoftwareName & "|" & CpuLicensing.SecureCpuLicense.MachineId()))
        End Function

        Public Function GetState() As CpuLicenseState
            If Deactivated Then Return CpuLicenseState.PrepareActivated
            If IsActivated() Then Return CpuLicenseState.CpuActivated
            If LockMode = LockModes.Custom Then Return CpuLicenseState.CpuCustom
            If _wrongClock Then Return CpuLicenseState.CpuWrongClock
            Dim daysOut = ExpirationDays - GetRunningDays() < 0
            Dim runsOut = Executions - GetExecutions() < 0
            Select Case LockMode
                Case LockModes.Days, LockModes.TotalTime
                    If daysOut Then Return CpuLicenseState.CpuExpired
                Case LockModes.Executions
                    If runsOut Then Return CpuLicenseState.CpuExpired
                Case LockModes.DaysExe
                    If daysOut OrElse runsOut Then Return CpuLicenseState.CpuExpired
                Case LockModes.Dates
                    If Now.Date > mduGeneralParameters.ExpirationDate.Date Then Return CpuLicenseState.CpuExpired
            End Select
            Return CpuLicenseState.CpuTrial
        End Function
    End Class
End Namespace
