Imports System.IO
Imports TelvaLin.Licenser
Imports TelvaLin.Licenser.LicenseStates
Imports TelvaLin.Licenser.LicenseStorage
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks how LicenseFile derives each state and remaining count from stored data under fixed
''' parameters: 30 days, 50 executions, and an expiry date ten days ahead. Tests run one at a time
''' because these parameters and the current licence are shared statics.
''' </summary>
Public Class LicenceStateTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "telvalin-licence-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
        mduGeneralParameters.SoftwareName = "TestSoftware"
        mduGeneralParameters.ExpirationDays = 30
        mduGeneralParameters.Executions = 50
        mduGeneralParameters.ExpirationDate = Now.AddDays(10)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    Private Function Stored(mode As LockModes, Optional startDays As Integer = 0, Optional lastRunDays As Integer = 0, Optional runs As Integer = 0, Optional extra As String = "") As Licenser
        Return Licences.Stored(_folder, mode, startDays, lastRunDays, runs, extra)
    End Function

    <Fact>
    Public Sub NewTrial_IsInTrial_AndCountsDownDaysAndExecutions()
        ' Starting 3 days ago leaves 30 − 3 = 27 days. The 9 stored runs plus the one counted on
        ' loading make 10, so 50 − 10 = 40 executions remain.
        Dim licenser = Stored(LockModes.DaysExe, startDays:=-3, runs:=9)
        Assert.Equal(CpuLicenseState.CpuTrial, licenser._GetLicenseState())
        Assert.Equal(27, _GetRemaingDays())
        Assert.Equal(40, _GetRemaingExecution())
    End Sub

    <Fact>
    Public Sub EachRun_CountsOneExecution_AndIsStored()
        Dim file = Path.Combine(_folder, "runs.lic")
        ' Loading the current path again returns it without counting, so there is 1 run and 49
        ' executions remain. After another file is loaded, this path counts again, giving 2 runs
        ' and 48 remaining.
        LicenseFile.Load(file)
        LicenseFile.Load(file)
        Assert.Equal(49, _GetRemaingExecution())
        LicenseFile.Load(Path.Combine(_folder, "other.lic"))
        LicenseFile.Load(file)
        Assert.Equal(48, _GetRemaingExecution())
    End Sub

    ''' <summary>
    ''' Traced through GetState: under Executions, 50 stored runs plus the loading run make 51,
    ''' which is over 50, while -300 days is ignored. A last run one day ahead means a wrong clock.
    ''' Custom returns before any count. An activation that does not verify leaves the licence in
    ''' trial.
    ''' </summary>
    <Theory>
    <InlineData(LockModes.Days, -31, 0, 0, "", CpuLicenseState.CpuExpired)>
    <InlineData(LockModes.Executions, 0, 0, 50, "", CpuLicenseState.CpuExpired)>
    <InlineData(LockModes.DaysExe, 0, 0, 50, "", CpuLicenseState.CpuExpired)>
    <InlineData(LockModes.Executions, -300, 0, 10, "", CpuLicenseState.CpuTrial)>
    <InlineData(LockModes.Days, 0, 1, 0, "", CpuLicenseState.CpuWrongClock)>
    <InlineData(LockModes.Custom, -300, 0, 500, "", CpuLicenseState.CpuCustom)>
    <InlineData(LockModes.Days, 0, 0, 0, "Deactivated=True", CpuLicenseState.PrepareActivated)>
    <InlineData(LockModes.Days, 0, 0, 0, "Activation=bWFkZSB1cA==", CpuLicenseState.CpuTrial)>
    Public Sub EachState_IsReachedFromItsOwnStoredData(mode As LockModes, startDays As Integer, lastRunDays As Integer, runs As Integer, extra As String, expected As CpuLicenseState)
        Assert.Equal(expected, Stored(mode, startDays, lastRunDays, runs, extra)._GetLicenseState())
    End Sub

    <Fact>
    Public Sub DatesMode_ExpiresAfterTheExpirationDate()
        ' A date one day past puts Now.Date after ExpirationDate.Date.
        mduGeneralParameters.ExpirationDate = Now.AddDays(-1)
        Assert.Equal(CpuLicenseState.CpuExpired, Stored(LockModes.Dates)._GetLicenseState())
    End Sub

    <Fact>
    Public Sub LicenceFileInTheFolder_IsLoaded_AndGivesTheState()
        Dim licenser = Stored(LockModes.Executions)
        Assert.Equal(CpuLicenseState.CpuTrial, licenser._GetLicenseState(_folder))
        ' The same name as _GetLicenseState builds, from the same character codes.
        Dim name = _folder & Strings.ChrW(92) & Strings.ChrW(79) & Strings.ChrW(55) & Strings.ChrW(101) & Strings.ChrW(56) & Strings.ChrW(57) & Strings.ChrW(55) & Strings.ChrW(66) & Strings.ChrW(65) & Strings.ChrW(54) & Strings.ChrW(70) & Strings.ChrW(46) & Strings.ChrW(100) & Strings.ChrW(97) & Strings.ChrW(116) & Strings.ChrW(55)
        ' Loading the file counts one run, so 61 exceeds the 50 allowed and the state is expired.
        ' This file then becomes Current.
        File.WriteAllText(name, "Runs=60")
        Assert.Equal(CpuLicenseState.CpuExpired, licenser._GetLicenseState(_folder))
        Assert.Equal(61, LicenseFile.Current().GetExecutions())
    End Sub
End Class
