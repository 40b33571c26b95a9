Imports System.IO
Imports System.Runtime.CompilerServices
Imports TelvaLin.Licenser
Imports TelvaLin.Licenser.LicenseStates
Imports Xunit

''' <summary>
''' Drives the English trial alert through its buttons and checks the text of the message each
''' action shows, either against a licence server hosted in the test or with no server listening.
''' </summary>
Public Class ActivationTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own uniquely named temp folder, deleted with its contents in
    ''' Dispose, so the stored licences and request files of one test never reach another.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "telvalin-activation-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
        mduGeneralParameters.Language = Languages.English
        ' By default no server answers at this address. Tests that do not call Host therefore get
        ' the unreachable message when they send, as AnUnreachableServer asserts.
        SetServiceAddress(LocalServer.ClosedAddress())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    Private Shared Sub SetServiceAddress(address As String)
        ' TransformServiceClient reads ServiceAddress when it is built, so a change here applies
        ' to the next request sent.
        TelvaLin.Licenser.My.MySettings.Default("ServiceAddress") = address
    End Sub

    ''' <summary>
    ''' Only serial and agreed vary; they decide whether IsComplete stops the form. The names are
    ''' non-blank and the email contains @, so those checks always pass.
    ''' </summary>
    Private Shared Sub FillActivation(f As frmTrialAlert, serial As String, agreed As Boolean)
        f.btnOnline.PerformClick()
        f.txtSerialNumber.Text = serial
        f.txtFirstName.Text = "Ada"
        f.txtLastName.Text = "Lovelace"
        f.txtEmail.Text = "ada@example.org"
        f.txtCompany.Text = "Analytical Engines"
        f.chkAgreement.Checked = agreed
    End Sub

    ''' <summary>
    ''' All trial fields are valid, so the trial tests below get past the form's checks and reach
    ''' the server or the save dialog.
    ''' </summary>
    Private Shared Sub FillTrial(f As frmTrialAlert)
        f.btnTrial.PerformClick()
        f.txtFirstNameTrial.Text = "Ada"
        f.txtLastNameTrial.Text = "Lovelace"
        f.txtEmailTrial.Text = "ada@example.org"
        f.chkTrialAgreement.Checked = True
    End Sub

    ''' <summary>Opens the English trial alert of a stored trial, acts on it, and returns the text of the message that the action showed.</summary>
    Private Function MessageAfter(act As Action(Of frmTrialAlert)) As String
        ' A stored trial in this test's folder, judged by the Days lock mode.
        Dim licenser = Licences.Stored(_folder, LockModes.Days)
        Dim shown As String = Nothing
        UiThread.ShowAndInspect(Of frmTrialAlert, CustomDialogResults)(AddressOf licenser.ShowMessage,
            Sub(f)
                ' The watcher is registered before act runs because the message appears during
                ' act. shown stays Nothing if no message form opens.
                UiThread.WhenShown(Of TelvaLin.Message.frmMessage)(Sub(m) shown = m.lblMessage.Text, New StrongBox(Of Exception))
                act(f)
            End Sub)
        ' Every action checked through here must leave the licence in trial. No refusal, error,
        ' saved request or server answer may activate or expire it.
        Assert.Equal(CpuLicenseState.CpuTrial, licenser._GetLicenseState())
        Return shown
    End Function

    Private Shared Function Host() As System.ServiceModel.ServiceHost
        ' The host and the client share one address, which is written to the settings before any
        ' client is built.
        Dim address = LocalServer.ClosedAddress() & "TransformService"
        SetServiceAddress(address)
        Return LicenceServer.Program.Host(address)
    End Function

    ''' <summary>Sends with act to the stand-in server: its answer shows in msgSent, in place of msgSent's own text, and activates nothing.</summary>
    Private Sub AssertTheServersAnswerShows(act As Action(Of frmTrialAlert))
        ' Disposing the ServiceHost closes it once the form is done, so nothing is listening at
        ' that address for the next test.
        Using Host()
            Dim answer As String = Nothing
            Dim shown = MessageAfter(Sub(f)
                                         act(f)
                                         ' Read after act, so it holds whatever SendOnline put
                                         ' into msgSent. Had the answer activated, msgActivated
                                         ' would show instead and the equality below would fail.
                                         answer = f.msgSent.Text
                                     End Sub)
            Assert.Equal(answer, shown)
            ' Rules out msgSent keeping its own text, which would make the equality above hold
            ' without the answer ever being shown.
            Assert.NotEqual("The licence server has answered.", shown)
        End Using
    End Sub

    <Fact>
    Public Sub OnlineActivation_ShowsTheServersRefusal()
        AssertTheServersAnswerShows(Sub(f)
                                        FillActivation(f, "SERIAL-1", True)
                                        ' The server's reply is not a licence that verifies for
                                        ' this machine, so SendOnline shows it instead of applying
                                        ' it.
                                        f.btnOnlineActivate.PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub OnlineTrialRequest_ShowsTheServersRefusal()
        AssertTheServersAnswerShows(Sub(f)
                                        FillTrial(f)
                                        ' The trial request is sent the same way, and the same
                                        ' thing is expected: the server's answer is shown in
                                        ' msgSent.
                                        f.btnTrialOnline.PerformClick()
                                    End Sub)
    End Sub

    ''' <summary>
    ''' There is one case for each IsComplete check: a blank serial, and an unchecked agreement. No
    ''' host runs, so a request that did go out would show the unreachable message instead. Getting
    ''' the form's own message proves nothing was sent.
    ''' </summary>
    <Theory>
    <InlineData("", True, "Please enter your serial number.")>
    <InlineData("SERIAL-1", False, "Please fill in your first name, last name and email, and confirm the agreement.")>
    Public Sub AnEmptySerialOrUncheckedAgreement_ShowsItsMessage_AndSendsNothing(serial As String, agreed As Boolean, expected As String)
        Assert.Equal(expected, MessageAfter(Sub(f)
                                                FillActivation(f, serial, agreed)
                                                f.btnOnlineActivate.PerformClick()
                                            End Sub))
    End Sub

    <Fact>
    Public Sub AnUnreachableServer_ShowsTheErrorMessage()
        ' No Host is started, so the constructor's address is in use and the send faults.
        ' SendOnline then shows msgError.
        Assert.Equal("The licence server could not be reached. Please try again later.", MessageAfter(Sub(f)
                                                                                                        FillActivation(f, "SERIAL-1", True)
                                                                                                        f.btnOnlineActivate.PerformClick()
                                                                                                    End Sub))
    End Sub

    ''' <summary>Types path into Mono's save dialog, its own form, and presses Save.</summary>
    Private Shared Sub SaveAs(path As String)
        ' The dialog's control tree is walked breadth-first by appending each control's children
        ' to the list being iterated. The loop stops once i passes the last control added, long
        ' before Integer.MaxValue. Only a form whose type is named DialogForm is matched.
        UiThread.WhenShown(Of Form)(Sub(d)
                                        Dim all = New List(Of Control) From {d}
                                        For i = 0 To Integer.MaxValue
                                            If i >= all.Count Then Exit For
                                            all.AddRange(all(i).Controls.Cast(Of Control)())
                                        Next
                                        ' The file-name box is found by its starting text, which
                                        ' ends in request.txt because SaveRequest sets FileName.
                                        ' The box is then overwritten with the path.
                                        all.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith("request.txt")).Text = path
                                        all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                    End Sub, New StrongBox(Of Exception), Function(d) d.GetType().Name = "DialogForm")
    End Sub

    <Fact>
    Public Sub OfflineRequest_WritesTheFormsDataToTheChosenFile()
        Dim file = Path.Combine(_folder, "activation-request.txt")
        Dim shown = MessageAfter(Sub(f)
                                     FillActivation(f, "SERIAL-2", True)
                                     ' SaveAs is registered before the click, so its watcher is
                                     ' waiting when the dialog opens.
                                     SaveAs(file)
                                     f.btnOfflineRequest.PerformClick()
                                 End Sub)
        Assert.Equal("The request file has been created. Please send it to us by email.", shown)
        Dim request = IO.File.ReadAllText(file)
        ' The file holds CreateRequest's lines: the kind, then the form's Name=value fields.
        ' Serial and Company come from what FillActivation typed, and Machine must match this
        ' machine's MachineId.
        Assert.Contains("Request=Activation", request)
        Assert.Contains("Serial=SERIAL-2", request)
        Assert.Contains("Company=Analytical Engines", request)
        Assert.Contains("Machine=" & CpuLicensing.SecureCpuLicense.MachineId(), request)
    End Sub

    <Fact>
    Public Sub TrialRequest_IntoAPlaceThatCannotBeWritten_ShowsTheAccessMessage()
        Dim shown = MessageAfter(Sub(f)
                                     FillTrial(f)
                                     ' The folder itself is given as the file name, so the write
                                     ' fails. The expected message is the folder-access one, not
                                     ' the created one.
                                     SaveAs(_folder)
                                     f.btnTrialRequest.PerformClick()
                                 End Sub)
        Assert.Equal("The chosen folder cannot be written. Please choose another folder.", shown)
    End Sub

    <Fact>
    Public Sub AMadeUpLicence_ShowsTheInvalidLicenceMessage_AndLeavesTheStateUnchanged()
        Assert.Equal("The licence is not valid for this computer.", MessageAfter(Sub(f)
                                                                                    f.btnOfline.PerformClick()
                                                                                    ' The text is valid Base64 but no server signature.
                                                                                    ' Verify fails, Activate puts the previous
                                                                                    ' activation back, and MessageAfter's trial check
                                                                                    ' confirms the state did not change.
                                                                                    f.txtLicense.Text = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("made up licence"))
                                                                                    f.btnActivate.PerformClick()
                                                                                End Sub))
    End Sub

    <Fact>
    Public Sub Reactivate_OpensTheReactivationCodeWindow()
        Dim opened = False
        MessageAfter(Sub(f)
                         f.btnOfline.PerformClick()
                         ' The watcher is registered before the click that opens the reactivation
                         ' window; only the fact that the window appeared is recorded.
                         UiThread.WhenShown(Of frmEnterReactivationCode)(Sub(r) opened = True, New StrongBox(Of Exception))
                         f.btnReactivate.PerformClick()
                     End Sub)
        Assert.True(opened)
    End Sub
End Class
