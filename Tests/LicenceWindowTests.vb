Imports System.IO
Imports System.Runtime.CompilerServices
Imports TelvaLin.Licenser
Imports TelvaLin.Licenser.LicenseStates
Imports TelvaLin.Licenser.LicenseStorage
Imports Xunit

Public Class LicenceWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own
    ''' temporary folder for the licence files that Licences.Stored writes.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "telvalin-windows-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    ''' <summary>
    ''' The tests change the shared mduGeneralParameters.Language, so it is put back to English
    ''' before the next test runs. The folder is then deleted along with everything the test wrote
    ''' into it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mduGeneralParameters.Language = Languages.English
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub Reactivate_RefusesAWrongCode_AndChangesNothing()
        ' The extra line marks the stored licence as deactivated. A deactivated licence loads in
        ' the PrepareActivated state, and the last assertion checks that this state is still in
        ' place.
        Dim licenser = Licences.Stored(_folder, LockModes.Days, extra:="Deactivated=True")
        ' An empty code must be refused. Reactivate's result is converted with CBool before it is
        ' checked.
        Assert.False(CBool(licenser.Reactivate("")))
        Assert.Equal(CpuLicenseState.PrepareActivated, licenser._GetLicenseState())
    End Sub

    <Theory>
    <InlineData(Languages.English)>
    <InlineData(Languages.Persian)>
    Public Sub ShowMessage_WhenDeactivated_OpensTheCodeWindow_WhichRefusesAMadeUpCode(language As Languages)
        Dim licenser = Licences.Stored(_folder, LockModes.Days, extra:="Deactivated=True")
        mduGeneralParameters.Language = language
        Dim refusal As String = Nothing
        ' On a deactivated licence, ShowMessage must open the code window. Single fails the test
        ' unless that window has exactly one text box and exactly one button.
        UiThread.ShowAndInspect(Of Form, CustomDialogResults)(AddressOf licenser.ShowMessage,
            Sub(f)
                Dim box = f.Controls.OfType(Of TextBox)().Single()
                box.Text = "bWFkZSB1cA=="
                ' The click opens a modal message and blocks until that message closes, so the
                ' watcher has to be started first. Its timer fires inside the modal loop, keeps
                ' the refusal text and closes the message. Its failures go into a throwaway box,
                ' so a problem there only shows up as refusal staying Nothing.
                UiThread.WhenShown(Of TelvaLin.Message.frmMessage)(Sub(m) refusal = m.lblMessage.Text, New StrongBox(Of Exception))
                f.Controls.OfType(Of Button)().Single().PerformClick()
                ' The code window's type follows the language: English opens one form and Persian
                ' the other.
                Assert.IsType(If(language = Languages.English, GetType(frmEnterReactivationCode), GetType(frmEnterReactivationCodeFa)), f)
            End Sub)
        Assert.NotEmpty(refusal)
        Assert.Equal(CpuLicenseState.PrepareActivated, licenser._GetLicenseState())
    End Sub

    <Theory>
    <InlineData(Languages.English)>
    <InlineData(Languages.Persian)>
    Public Sub DeactivateApp_OnATrial_SaysSo_AndChangesNothing(language As Languages)
        Dim licenser = Licences.Stored(_folder, LockModes.Days)
        mduGeneralParameters.Language = language
        Dim said As String = Nothing
        ' ShowAndInspect needs a result type, so DeactivateApp is wrapped in a function that
        ' returns True.
        UiThread.ShowAndInspect(Of Form, Boolean)(Function()
                                                      licenser.DeactivateApp()
                                                      Return True
                                                  End Function,
            Sub(f)
                ' The text is read after the click, so it is whatever the window shows once the
                ' button has done its work.
                f.Controls.OfType(Of Button)().Single().PerformClick()
                said = f.Controls.OfType(Of TextBox)().Single().Text
                Assert.IsType(If(language = Languages.English, GetType(frmReactivate), GetType(frmDeactivate)), f)
            End Sub)
        Assert.NotEmpty(said)
        Assert.Equal(CpuLicenseState.CpuTrial, licenser._GetLicenseState())
    End Sub

    <Fact>
    Public Sub ShowLicenseInfo_ShowsTheStoredLicencesRemainingCounts()
        ' This licence began 4 days ago and has 19 stored runs, under the 30-day and 50-execution
        ' limits set by Licences.Stored. 30 days less 4 gives the 26 remaining days expected
        ' below.
        Dim licenser = Licences.Stored(_folder, LockModes.DaysExe, startDays:=-4, runs:=19)
        Dim info As String = Nothing
        UiThread.ShowAndInspect(Of InfoForms.UILicenseInfo, Boolean)(Function()
                                                                         licenser.ShowLicenseInfo()
                                                                         Return True
                                                                     End Function, Sub(f) info = f.lblInfo.Text)
        Assert.Contains("State: CpuTrial", info)
        Assert.Contains("Remaining days: 26", info)
        Assert.Contains("Remaining executions: 30", info)
    End Sub

    <Fact>
    Public Sub ShowMessage_InTheCustomState_ShowsTheLicenceInformation()
        Dim licenser = Licences.Stored(_folder, LockModes.Custom)
        Dim shown = False
        ' ShowAndInspect only calls inspect for a window of the given type, so shown proves that
        ' Custom mode opened the licence information window.
        UiThread.ShowAndInspect(Of InfoForms.UILicenseInfo, CustomDialogResults)(AddressOf licenser.ShowMessage, Sub(f) shown = True)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub ShowAbout_ShowsTheSoftwaresNameVersionDescriptionAndLogo()
        Dim logo As New Bitmap(5, 5)
        Dim licenser As New Licenser With {.Software = "Named", .Version = "2.1", .Description = "Described", .Logo = logo}
        UiThread.ShowAndInspect(Of AboutForms.frmAbout, Boolean)(Function()
                                                                     licenser.ShowAbout()
                                                                     Return True
                                                                 End Function,
            Sub(f)
                ' The software label joins the name and the version with a single space.
                Assert.Equal("Named 2.1", f.lblSoftware.Text)
                Assert.Equal("Described", f.lblDescription.Text)
                Assert.Same(logo, f.pbLogo.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowOffers_ShowsTheOffers()
        Dim shown = False
        UiThread.ShowAndInspect(Of frmOffers, Boolean)(Function()
                                                           ' VB needs Call to invoke a method directly on a New
                                                           ' expression.
                                                           Call New Licenser().ShowOffers()
                                                           Return True
                                                       End Function, Sub(f) shown = f.PanelControl1.Visible AndAlso f.PanelControl1.lblOffer.Visible)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub SoftwareActivated_IsPassedOnAsProductActivated_ByTheLicenserThatShowedTheDialog()
        Dim licenser = Licences.Stored(_folder, LockModes.Days)
        Dim raised = 0
        AddHandler licenser.ProductActivated, Sub() raised += 1
        ' While the trial dialog is open, NotifyActivated is raised on the default frmMain
        ' instance from My.Forms. A count of exactly 1 shows that the licenser which showed the
        ' dialog passes the event on once as ProductActivated.
        UiThread.ShowAndInspect(Of frmTrialAlert, CustomDialogResults)(AddressOf licenser.ShowMessage, Sub(f) TelvaLin.Licenser.My.MyProject.Forms.frmMain.NotifyActivated())
        Assert.Equal(1, raised)
    End Sub

    ''' <summary>
    ''' RunDialog records the thread it runs on and reports success only on an STA thread.
    ''' CommonDialog.ShowDialog therefore returns OK only when the dialog ran in a single-threaded
    ''' apartment.
    ''' </summary>
    Private Class ThreadReportingDialog
        Inherits CommonDialog

        Public Thread As Threading.Thread

        ''' <summary>
        ''' This is a required override of an abstract member, and there is nothing to reset.
        ''' </summary>
        Public Overrides Sub Reset()
        End Sub

        Protected Overrides Function RunDialog(hwndOwner As IntPtr) As Boolean
            Thread = Threading.Thread.CurrentThread
            Return Thread.GetApartmentState() = Threading.ApartmentState.STA
        End Function
    End Class

    <Fact>
    Public Sub Invoker_ShowsTheDialogOnItsOwnStaThread_AndReturnsItsResult()
        Dim dialog As New ThreadReportingDialog
        ' An OK result proves that RunDialog ran on an STA thread. The next check proves that this
        ' thread is not the test's own thread.
        Assert.Equal(DialogResult.OK, New Invoker(dialog).Invoke())
        Assert.NotSame(Threading.Thread.CurrentThread, dialog.Thread)
    End Sub
End Class
