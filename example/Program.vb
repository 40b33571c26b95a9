''' <summary>
''' Runs a console demo of the TelvaLin libraries, picked by the first argument: a message box, an
''' update dialog, or a licence action. Main prints the usage line and returns 1 when the argument
''' is missing or unknown, and returns 0 otherwise. ShowUpdate offers two versions whose download is
''' this program's own executable, checked against its SHA-256. Licence sets up one Licenser and the
''' shared trial limits, runs the sub-command, then prints the licence state and what remains of the
''' trial.
''' </summary>
Module Program

    ''' <summary>
    ''' example message | update | licence [show|info|about|offers|deactivate|reactivate CODE].
    ''' Each part runs in its own method, so a run without arguments (as the update's setup) loads no library.
    ''' </summary>
    Function Main(args As String()) As Integer
        Application.EnableVisualStyles()
        Select Case If(args.Length > 0, args(0), "")
            Case "message"
                ShowMessage()
            Case "update"
                ShowUpdate()
            Case "licence"
                ' Skip(1) drops "licence", so the sub-command sits at index 0 of Licence's args;
                ' for example "licence reactivate X" gives {"reactivate", "X"}.
                Licence(args.Skip(1).ToArray())
            Case Else
                Console.WriteLine("usage: example message|update|licence [show|info|about|offers|deactivate|reactivate CODE]")
                Return 1
        End Select
        Return 0
    End Function

    Sub ShowMessage()
        Dim msg As New TelvaLin.Message.Message With {
            .Title = "Example",
            .Text = "Save the changes before closing?",
            .Buttons = MessageBoxButtons.YesNoCancel}
        Console.WriteLine("DialogResult: " & msg.Show().ToString())
    End Sub

    Sub ShowUpdate()
        ' README's server serves this program's folder; its Example.exe stands for the setup.
        Const server = "http://127.0.0.1:8765/"
        ' This is the upper-case hex of this assembly's SHA-256. BitConverter gives pairs such as
        ' "3F-A0-…", and removing the dashes leaves 64 characters, which match the served
        ' Example.exe when it is this same build.
        Dim setupHash = BitConverter.ToString(Security.Cryptography.SHA256.Create().ComputeHash(IO.File.ReadAllBytes(Reflection.Assembly.GetExecutingAssembly().Location))).Replace("-", "")
        Dim frm As New TelvaLin.Updater.frmUpdate
        For Each version In {"1.1", "1.2"}
            frm.UpdateList.Add(New TelvaLin.Updater.Update With {
                .Version = version,
                .FileName = "TelvaLinSetup-" & version & ".exe",
                .Link = server & "Example.exe",
                .Hash = setupHash,
                .Changes = "Version " & version & ":" & vbCrLf & "- fixes and improvements of " & version})
        Next
        ' Closing the form here ends the ShowDialog call below, whose result is then printed.
        AddHandler frm.ExitAppliation, Sub()
                                           Console.WriteLine("ExitAppliation: the host exits so the update can install")
                                           frm.Close()
                                       End Sub
        Console.WriteLine("DialogResult: " & frm.ShowDialog().ToString())
    End Sub
    Sub Licence(args As String())
        ' The host's part: its name, version, logo, lock mode and trial limits.
        Dim licenser As New TelvaLin.Licenser.Licenser With {
            .Software = "Example",
            .Version = "1.0",
            .Description = "The example host of the TelvaLin libraries",
            .Logo = SystemIcons.Information.ToBitmap(),
            .Icon = SystemIcons.Information,
            .LockMode = TelvaLin.Licenser.LockModes.DaysExe}
        TelvaLin.Licenser.mduGeneralParameters.ExpirationDays = 30
        TelvaLin.Licenser.mduGeneralParameters.Executions = 50
        Select Case If(args.Length > 0, args(0), "")
            Case "show"
                ' This first dialog is shown before the language, adverts and host window below
                ' are set, so only the second one shows them.
                Console.WriteLine("ShowMessage: " & licenser.ShowMessage().ToString())
                ' In Persian, shown over a host window, with the host's adverts.
                TelvaLin.Licenser.mduGeneralParameters.Language = TelvaLin.Licenser.Languages.Persian
                For i = 0 To 3
                    Dim ad As New Bitmap(328, 122)
                    Using g = Graphics.FromImage(ad)
                        ' The red channel is 60 * i, so the four adverts get red values 0, 60, 120
                        ' and 180 and can be told apart.
                        g.Clear(Color.FromArgb(60 * i, 120, 200))
                        g.DrawString("Host advert " & i, New Font("DejaVu Sans", 14), Brushes.White, 10, 10)
                    End Using
                    ' Sets the properties Advertise_0 to Advertise_3 by name at run time, so a
                    ' missing one fails only when this line runs.
                    CallByName(licenser, "Advertise_" & i, CallType.Let, ad)
                Next
                Using host As New Form
                    Console.WriteLine("ShowMessage: " & licenser.ShowMessage(host).ToString())
                End Using
                Return
            Case "info"
                licenser.ShowLicenseInfo()
            Case "about"
                licenser.ShowAbout()
            Case "offers"
                licenser.ShowOffers()
            Case "deactivate"
                licenser.DeactivateApp()
            Case "reactivate"
                ' A reactivate without a code passes an empty string.
                Console.WriteLine("Reactivate: " & licenser.Reactivate(If(args.Length > 1, args(1), "")).ToString())
        End Select
        ' Reached by every sub-command except "show", which returns above, and also by an empty or
        ' unknown one, since the Select has no Case Else.
        Console.WriteLine("State: " & licenser._GetLicenseState().ToString())
        Console.WriteLine("Remaining days: " & TelvaLin.Licenser._GetRemaingDays())
        Console.WriteLine("Remaining executions: " & TelvaLin.Licenser._GetRemaingExecution())
    End Sub
End Module
