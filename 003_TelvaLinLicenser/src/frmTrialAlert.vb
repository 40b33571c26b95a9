' Runs the trial and licensing dialog. On load it shows the product details and machine ID, then
' starts a one-shot timer that begins a background download of four advert images. The images
' replace the pictures only when they arrive. The buttons move between the choice, online, trial
' and offline pages. The activation and trial handlers build "Key=value" field arrays and check
' the inputs with the MZSecurity instance created in Load. They then send the request online, save
' it to a file, or activate a licence key that was pasted in. Every handler that uses _security
' depends on Load having run first.
Imports System.ComponentModel
Imports System.Security.Permissions
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports TelvaLin.License.Web_Service
Imports TelvaLin.Licenser.LicenseHost

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.ComponentModel.LicenseProviderAttribute(GetType(LicenseHost.TrialLicenseProvider))>
Partial Public Class frmTrialAlert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Field"

    Private _serialNumber As String
    Private _licenseKey As String
    Private _trialDaysLeft As Integer
    ''' <summary>
    ''' Created in Load and shared by every activation and trial handler below.
    ''' </summary>
    Private _security As MZSecurity
    Private strLicenseDetails As String
    Private _logoImage As System.Drawing.Image
    Private _companyImage As System.Drawing.Image
    Private _advertisementImage1 As System.Drawing.Image
    Private _advertisementImage2 As System.Drawing.Image
#End Region


#Region "Advertisement"
    ''' <summary>The advert shown in AdPictureFirst (image size 328;248).</summary>
    Public Property Advertise_0() As Image
        Get
            Return AdPictureFirst.Image
        End Get
        Set(ByVal value As Image)
            AdPictureFirst.Image = value
        End Set
    End Property

    ''' <summary>The advert shown in AdPictureSecond (image size 328;122).</summary>
    Public Property Advertise_1() As Image
        Get
            Return AdPictureSecond.Image
        End Get
        Set(ByVal value As Image)
            AdPictureSecond.Image = value
        End Set
    End Property

    ''' <summary>The advert shown in AdPictureThird (image size 328;122).</summary>
    Public Property Advertise_2() As Image
        Get
            Return AdPictureThird.Image
        End Get
        Set(ByVal value As Image)
            AdPictureThird.Image = value
        End Set
    End Property

    ''' <summary>The advert shown in PictureBox1 (image size 326;118).</summary>
    Public Property Advertise_3() As Image
        Get
            Return PictureBox1.Image
        End Get
        Set(ByVal value As Image)
            PictureBox1.Image = value
        End Set
    End Property
#End Region


#Region "Pages"
    Private Sub frmTrialAlert_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If SoftwareIcon IsNot Nothing Then Icon = SoftwareIcon
        lblSoftware.Text = SoftwareName & " " & SoftwareVersion
        lblDescription.Text = SoftwareDescription
        ' The status line is always built in English, whatever the user's language.
        LabelControl5.Text = _GetStatusLine(Languages.English)
        ' Only a licence file whose state is CpuTrial shows the trial checkbox; every other state
        ' hides it.
        chkTrial.Visible = LicenseStorage.LicenseFile.Current().GetState() = LicenseStates.CpuLicenseState.CpuTrial
        ' The machine ID goes into the details the user copies, so a licence request identifies
        ' this computer.
        txtLicenseDetails.Text = "Software: " & SoftwareName & vbCrLf & "Version: " & SoftwareVersion & vbCrLf & "Computer: " & CpuLicensing.SecureCpuLicense.MachineId()
        _security = New MZSecurity
        ' A 500 ms delay lets the form paint before the advert download begins.
        tmrAuto.Interval = 500
        tmrAuto.Start()
    End Sub

    ''' <summary>
    ''' The page mapping is: Online goes to NavigationPage2, Trial to NavigationPage3, Offline to
    ''' NavigationPage4, and Back returns to NavigationPage1.
    ''' </summary>
    Private Sub btnOnline_Click(sender As Object, e As EventArgs) Handles btnOnline.Click
        nvPages.SelectedPage = NavigationPage2
    End Sub

    Private Sub btnOfline_Click(sender As Object, e As EventArgs) Handles btnOfline.Click
        nvPages.SelectedPage = NavigationPage4
    End Sub

    Private Sub btnTrial_Click(sender As Object, e As EventArgs) Handles btnTrial.Click
        nvPages.SelectedPage = NavigationPage3
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        nvPages.SelectedPage = NavigationPage1
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves both agreement buttons, so both open the same modal agreement window
    ''' owned by this form.
    ''' </summary>
    Private Sub btnNote_Click(sender As Object, e As EventArgs) Handles btnNote.Click, btnTrialAgreement.Click
        Dim _agreement As New frmAgreement
        _agreement.ShowDialog(Me)
    End Sub

    ''' <summary>The Offers button beside the offers on the choice page.</summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim _offers As New frmOffers
        _offers.ShowDialog(Me)
    End Sub
#End Region

#Region "Advertisement Download"
    ''' <summary>Starts the advert download once the dialog is up.</summary>
    Private Sub tmrAuto_Tick(sender As Object, e As EventArgs) Handles tmrAuto.Tick
        ' Stopping first makes the tick fire once. The IsBusy check stops RunWorkerAsync from
        ' being called while a download is still running, which BackgroundWorker would reject.
        tmrAuto.Stop()
        If Not bgwAdvertisemenrt.IsBusy Then bgwAdvertisemenrt.RunWorkerAsync()
    End Sub

    Private Sub bgwAdvertisemenrt_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwAdvertisemenrt.DoWork
        ' Runs on the worker thread. The order of the four downloaders fixes which result index
        ' feeds which picture.
        e.Result = Adverts.Fetch({FirstFileDownloader, SecondFileDownloader, ThirdFileDownloader, FourthFileDownloader})
    End Sub

    Private Sub bgwAdvertisemenrt_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwAdvertisemenrt.RunWorkerCompleted
        ' The result is cast to an Image array, and index 0 to 3 map to Advertise_0 to
        ' Advertise_3. A Nothing entry leaves that picture's current image in place.
        Dim _ads = DirectCast(e.Result, Image())
        If _ads(0) IsNot Nothing Then Advertise_0 = _ads(0)
        If _ads(1) IsNot Nothing Then Advertise_1 = _ads(1)
        If _ads(2) IsNot Nothing Then Advertise_2 = _ads(2)
        If _ads(3) IsNot Nothing Then Advertise_3 = _ads(3)
    End Sub
#End Region


#Region "Activation"
    Private Function ActivationFields() As String()
        ' Each entry is "Key=value" built by concatenation, so chkUpgrade becomes the text "True"
        ' or "False". For example, serial ABC gives "Serial=ABC".
        Return {"Serial=" & txtSerialNumber.Text, "Title=" & txtTitle.Text, "FirstName=" & txtFirstName.Text, "LastName=" & txtLastName.Text, "Country=" & txtCountry.Text,
                "Email=" & txtEmail.Text, "Company=" & txtCompany.Text, "Mobile=" & txtMobile.Text, "Upgrade=" & chkUpgrade.Checked}
    End Function

    Private Function TrialFields() As String()
        ' The trial request carries six fields and leaves out Company, Mobile and Upgrade.
        Return {"Serial=" & txtTrialSerial.Text, "Title=" & txtTitleTrial.Text, "FirstName=" & txtFirstNameTrial.Text, "LastName=" & txtLastNameTrial.Text,
                "Country=" & txtCountrytrial.Text, "Email=" & txtEmailTrial.Text}
    End Function

    Private Function ActivationComplete() As Boolean
        ' The second argument is True here and False in TrialComplete, so IsComplete can tell
        ' activation input from trial input. The message controls are passed so it can report
        ' invalid input itself.
        Return _security.IsComplete(Me, True, txtSerialNumber.Text, txtFirstName.Text, txtLastName.Text, txtEmail.Text, chkAgreement.Checked, msgInvalidSerial, msgInvalid)
    End Function

    Private Function TrialComplete() As Boolean
        Return _security.IsComplete(Me, False, txtTrialSerial.Text, txtFirstNameTrial.Text, txtLastNameTrial.Text, txtEmailTrial.Text, chkTrialAgreement.Checked, msgInvalidSerial, msgInvalid)
    End Function

    Private Sub btnOnlineActivate_Click(sender As Object, e As EventArgs) Handles btnOnlineActivate.Click
        ' Nothing is sent unless validation passes. The activation progress bar and True mark this
        ' as an activation request.
        If ActivationComplete() Then _security.SendOnline(Me, _security.CreateRequest("Activation", ActivationFields()), prgProgress, True, msgError, msgActivated, msgSent)
    End Sub

    Private Sub btnTrialOnline_Click(sender As Object, e As EventArgs) Handles btnTrialOnline.Click
        ' Same flow as online activation, but with the trial fields, the prgTrial progress bar and
        ' False.
        If TrialComplete() Then _security.SendOnline(Me, _security.CreateRequest("Trial", TrialFields()), prgTrial, False, msgError, msgActivated, msgSent)
    End Sub

    Private Sub btnOfflineRequest_Click(sender As Object, e As EventArgs) Handles btnOfflineRequest.Click
        ' The offline path builds the same request as online activation and hands it to
        ' SaveRequest instead of sending it.
        If ActivationComplete() Then _security.SaveRequest(Me, _security.CreateRequest("Activation", ActivationFields()), msgRequestCreated, msgAccessDir, msgAccess)
    End Sub

    Private Sub btnTrialRequest_Click(sender As Object, e As EventArgs) Handles btnTrialRequest.Click
        If TrialComplete() Then _security.SaveRequest(Me, _security.CreateRequest("Trial", TrialFields()), msgRequestCreated, msgAccessDir, msgAccess)
    End Sub

    ''' <summary>Activates with the licence entered on the offline page; one that does not verify changes nothing.</summary>
    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        ' Trimming removes spaces or line breaks picked up when the licence text is pasted.
        If _security.Activate(txtLicense.Text.Trim()) Then
            msgActivated.Show(Me)
        Else
            msgErrorAct.Show(Me)
        End If
    End Sub

    Private Sub btnReactivate_Click(sender As Object, e As EventArgs) Handles btnReactivate.Click
        ' Opens the reactivation code window modally, owned by this form.
        Dim _reactivation As New frmEnterReactivationCode
        _reactivation.ShowDialog(Me)
    End Sub
#End Region

End Class
