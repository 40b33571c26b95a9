Imports System.IO
Imports TelvaLin.Licenser
Imports TelvaLin.Licenser.LicenseStorage

Friend Module Licences
    ''' <summary>
    ''' Writes a stored licence into folder whose dates are days from now, loads it as the current
    ''' licence (30 days, 50 executions), and returns the host's Licenser in mode.
    ''' </summary>
    Public Function Stored(folder As String, mode As LockModes, Optional startDays As Integer = 0, Optional lastRunDays As Integer = 0, Optional runs As Integer = 0, Optional extra As String = "") As Licenser
        mduGeneralParameters.SoftwareName = "TestSoftware"
        mduGeneralParameters.ExpirationDays = 30
        mduGeneralParameters.Executions = 50
        Dim file = Path.Combine(folder, Guid.NewGuid().ToString("N") & ".lic")
        IO.File.WriteAllText(file, "TrialStart=" & Now.AddDays(startDays).ToString("o") & vbLf & "LastRun=" & Now.AddDays(lastRunDays).ToString("o") & vbLf & "Runs=" & runs & vbLf & extra)
        LicenseFile.Load(file)
        Return New Licenser With {.LockMode = mode}
    End Function
End Module
