Imports System.IO
Imports TelvaLin.Licenser
Imports Xunit

Public Class TrialAlertTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder for its licence files.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "telvalin-alert-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
        ' Language and AdvertAddress are shared settings that other tests change, so every test
        ' starts from the same values.
        mduGeneralParameters.Language = Languages.English
        TelvaLin.Licenser.My.MySettings.Default("AdvertAddress") = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mduGeneralParameters.Language = Languages.English
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' The three rows cover three states. A start today with a last run today is a fresh trial with
    ''' all 30 days left. A start 40 days ago is past the 30-day limit. A last run one day ahead of
    ''' now triggers the clock check.
    ''' </summary>
    <Theory>
    <InlineData(0, 0, "Trial: 30 days left.")>
    <InlineData(-40, 0, "The trial has expired.")>
    <InlineData(0, 1, "This computer's clock is behind the last run.")>
    Public Sub ShowMessage_ShowsTheEnglishDialog_WithTheStatusOfTheTrialExpiredAndWrongClockStates(startDays As Integer, lastRunDays As Integer, status As String)
        Dim licenser = Stored(LockModes.Days, startDays, lastRunDays)
        Dim logo As New Bitmap(8, 8)
        licenser.Logo = logo
        licenser.Software = "Alerted"
        Dim shown = False
        Dim result = UiThread.ShowAndInspect(Of frmTrialAlert, CustomDialogResults)(AddressOf licenser.ShowMessage,
            Sub(f)
                shown = True
                Assert.Same(logo, f.pbLogo.Image)
                Assert.StartsWith("Alerted", f.lblSoftware.Text)
                Assert.Same(f.NavigationPage1, f.nvPages.SelectedPage)
                Assert.Equal(status, f.LabelControl5.Text)
                ' The trial check box must be visible only in the first row, where the trial is
                ' still running.
                Assert.Equal(startDays = 0 AndAlso lastRunDays = 0, f.chkTrial.Visible)
                ' Closing the dialog with its close button must return ExitApplication.
                f.btnClose.PerformClick()
            End Sub)
        Assert.True(shown)
        Assert.Equal(CustomDialogResults.ExitApplication, result)
    End Sub

    <Fact>
    Public Sub ShowMessageOwner_ShowsThePersianDialog_RightToLeft_WithTheHostsAdverts()
        Dim licenser = Stored(LockModes.Days)
        mduGeneralParameters.Language = Languages.Persian
        Dim ad As New Bitmap(4, 4)
        licenser.Advertise_2 = ad
        Dim owner As Form = Nothing
        ' The owner is created on the UI thread, which is also the thread that shows the dialog.
        UiThread.Run(Sub() owner = New Form)
        UiThread.ShowAndInspect(Of frmTrialAlertFa, CustomDialogResults)(Function() licenser.ShowMessage(owner),
            Sub(f)
                Assert.Equal(RightToLeft.Yes, f.RightToLeft)
                Assert.Same(ad, f.AdPictureThree.Image)
                ' In the right-to-left layout, the Online button must sit to the right of the
                ' label.
                Assert.True(f.btnOnline.Left > f.LabelControl2.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePersianDialog_SaysTheTrialHasExpired_OpensEachPage_AndItsReactivateOpensThePersianCodeWindow()
        Dim licenser = Stored(LockModes.Days, startDays:=-40)
        mduGeneralParameters.Language = Languages.Persian
        Dim pages As New List(Of Control)
        Dim opened = False
        UiThread.ShowAndInspect(Of frmTrialAlertFa, CustomDialogResults)(AddressOf licenser.ShowMessage,
            Sub(f)
                Assert.Equal("دوره آزمایشی به پایان رسیده است.", f.LabelControl5.Text)
                Assert.False(f.chkTrial.Visible)
                ' Back returns to the first page before each choice. Online, Trial and Ofline then
                ' each open their own page: 2, 3 and 4 in turn.
                For Each choice In {f.btnOnline, f.btnTrial, f.btnOfline}
                    f.btnBack.PerformClick()
                    choice.PerformClick()
                    pages.Add(f.nvPages.SelectedPage)
                Next
                Assert.Equal({f.NavigationPage2, f.NavigationPage3, f.NavigationPage4}, pages)
                ' The watcher starts before the click, because Reactivate opens a modal window
                ' that blocks until it is closed. The watcher sets opened and then closes that
                ' window.
                UiThread.WhenShown(Of frmEnterReactivationCodeFa)(Sub(r) opened = True, New Runtime.CompilerServices.StrongBox(Of Exception))
                f.btnReactivate.PerformClick()
            End Sub)
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub EachChoice_OpensItsPage_BackReturns_AndNoteOpensTheAgreement()
        Dim licenser = Stored(LockModes.Days)
        Dim pages As New List(Of Control)
        Dim agreement As String = Nothing
        UiThread.ShowAndInspect(Of frmTrialAlert, CustomDialogResults)(AddressOf licenser.ShowMessage,
            Sub(f)
                ' Each choice is followed by Back, so the recorded pages alternate with
                ' NavigationPage1. Ofline opens page 4 and Trial opens page 3.
                For Each choice In {f.btnOnline, f.btnOfline, f.btnTrial}
                    choice.PerformClick()
                    pages.Add(f.nvPages.SelectedPage)
                    f.btnBack.PerformClick()
                    pages.Add(f.nvPages.SelectedPage)
                Next
                Assert.Equal({f.NavigationPage2, f.NavigationPage1, f.NavigationPage4, f.NavigationPage1, f.NavigationPage3, f.NavigationPage1}, pages)
                Assert.True(f.NavigationPage1.Visible)
                f.btnOnline.PerformClick()
                ' btnNote is clicked from the Online page. The agreement window it opens is modal,
                ' so its watcher has to start before the click.
                UiThread.WhenShown(Of frmAgreement)(Sub(a) agreement = a.LabelControl1.Text, New Runtime.CompilerServices.StrongBox(Of Exception))
                f.btnNote.PerformClick()
            End Sub)
        Assert.StartsWith("By requesting", agreement)
    End Sub

    <Fact>
    Public Sub Adverts_ServedOnThisMachine_ShowAfterDownload_AndAFailedOneKeepsTheGivenPicture()
        Dim png As New MemoryStream
        Dim served As New Bitmap(3, 5)
        served.Save(png, Imaging.ImageFormat.Png)
        Dim licenser = Stored(LockModes.Days)
        Dim given As New Bitmap(4, 4)
        licenser.Advertise_0 = given
        ' The first pass points at a closed port, so the download fails and the given picture must
        ' stay. The second pass uses the running server, whose 3 by 5 PNG must replace that
        ' picture.
        For Each address In {LocalServer.ClosedAddress(), Nothing}
            Using server As New LocalServer(png.ToArray())
                TelvaLin.Licenser.My.MySettings.Default("AdvertAddress") = If(address, server.Address)
                ' The owner form is created inside show, so it is made on the UI thread.
                UiThread.ShowAndInspect(Of frmTrialAlert, CustomDialogResults)(Function() licenser.ShowMessage(New Form),
                    Sub(f)
                        ' The dialog is still in its modal loop here. Messages are pumped for up
                        ' to 20 seconds, until both the advert worker and its timer have stopped.
                        Dim until = Now.AddSeconds(20)
                        Do
                            Application.DoEvents()
                            Threading.Thread.Sleep(20)
                        Loop Until Now > until OrElse (Not f.bgwAdvertisemenrt.IsBusy AndAlso Not f.tmrAuto.Enabled)
                        If address Is Nothing Then
                            Assert.Equal(New Size(3, 5), f.AdPictureFirst.Image.Size)
                        Else
                            Assert.Same(given, f.AdPictureFirst.Image)
                        End If
                    End Sub)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' This is shorthand for Licences.Stored using this test's folder.
    ''' </summary>
    Private Function Stored(mode As LockModes, Optional startDays As Integer = 0, Optional lastRunDays As Integer = 0, Optional runs As Integer = 0) As Licenser
        Return Licences.Stored(_folder, mode, startDays, lastRunDays, runs)
    End Function
End Class
