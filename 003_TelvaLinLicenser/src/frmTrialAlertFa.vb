' A Persian-language licensing dialog built on DevExpress controls that offers online activation,
' offline request files, trial requests and pasting a licence key, each on its own navigation
' page. Load fills the product labels, status line and machine details, creates the security
' helper, then starts a short timer. The timer's single tick starts a background worker that
' fetches up to four advert images through four downloaders. When the worker completes, each image
' that arrived replaces the matching advert picture. Activation buttons first validate their
' page's fields, then hand a request built from key=value strings to the helper to send or save.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTrialAlertFa
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSoftware As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbCompany As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pbLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    ''' <summary>
    ''' Delays the advert download until after Load; it is stopped on its first tick, so it fires
    ''' once per opening.
    ''' </summary>
    Friend WithEvents tmrAuto As System.Windows.Forms.Timer
    ''' <summary>
    ''' Runs the advert fetch off the UI thread so a slow or failing network does not freeze the
    ''' dialog.
    ''' </summary>
    Friend WithEvents bgwAdvertisemenrt As System.ComponentModel.BackgroundWorker
    Friend WithEvents msgSubmitted As TelvaLin.Message.Message
    Friend WithEvents msgAleadySubmited As TelvaLin.Message.Message
    Friend WithEvents msgInvalidSerial As TelvaLin.Message.Message
    Friend WithEvents msgActivated As TelvaLin.Message.Message
    Friend WithEvents msgAccess As TelvaLin.Message.Message
    Friend WithEvents msgRequestCreated As TelvaLin.Message.Message
    Friend WithEvents msgError As TelvaLin.Message.Message
    Friend WithEvents msgSpeed As TelvaLin.Message.Message
    ''' <summary>
    ''' The four downloaders are passed to the fetch in index order, and result slot n is shown
    ''' through Advertise_n.
    ''' </summary>
    Friend WithEvents fdlDownloader_0 As FileDownloader
    Friend WithEvents fdlDownloader_1 As FileDownloader
    Friend WithEvents fdlDownloader_2 As FileDownloader
    Friend WithEvents msgSent As TelvaLin.Message.Message
    Friend WithEvents msgInvalid As TelvaLin.Message.Message
    Friend WithEvents fdlDownloader_3 As FileDownloader
    Friend WithEvents msgSubmittedTrial As TelvaLin.Message.Message
    Friend WithEvents msgAccessDir As TelvaLin.Message.Message
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents msgErrorAct As TelvaLin.Message.Message
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnOffline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTrial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As uc_Offers
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkUpgrade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReactivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem

    Private _savedSerialNumber As String
    Private _savedLicenseKey As String
    Private _counter As Integer
    ''' <summary>
    ''' Assigned in Load, so every activation handler depends on Load having run before any button
    ''' is clicked.
    ''' </summary>
    Private _securityHelper As MZSecurity

    Private _savedEmail As String
    Private _savedFirstName As String
    Private _savedLastName As String
    Private _savedCompany As String

    Private _adImageOne As Image
    Private _adImageTwo As Image
    Private _adImageThree As Image
    Private _logoImage As Image


#Region "Advertisement"
    ''' <summary>The advert shown in AdPictureOne (image size 328;248).</summary>
    Public Property Advertise_0() As Image
        Get
            ' No backing field: each advert property reads and writes the picture control
            ' directly, so a get returns whatever image the control currently shows.
            Return AdPictureOne.Image
        End Get
        Set(ByVal value As Image)
            AdPictureOne.Image = value
        End Set
    End Property

    ''' <summary>The advert shown in AdPictureTwo (image size 328;122).</summary>
    Public Property Advertise_1() As Image
        Get
            Return AdPictureTwo.Image
        End Get
        Set(ByVal value As Image)
            AdPictureTwo.Image = value
        End Set
    End Property

    ''' <summary>The advert shown in AdPictureThree (image size 328;122).</summary>
    Public Property Advertise_2() As Image
        Get
            Return AdPictureThree.Image
        End Get
        Set(ByVal value As Image)
            AdPictureThree.Image = value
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
    Private Sub frmTrialAlertFa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When no icon is configured, the form keeps the icon it already has.
        If SoftwareIcon IsNot Nothing Then Icon = SoftwareIcon
        lblSoftware.Text = SoftwareName & " " & SoftwareVersion
        lblDescription.Text = SoftwareDescription
        ' The status line is requested in Persian to match the rest of the dialog's text.
        LabelControl5.Text = _GetStatusLine(Languages.Persian)
        ' The trial checkbox appears only while the stored licence reports the CPU trial state;
        ' every other state hides it.
        chkTrial.Visible = LicenseStorage.LicenseFile.Current().GetState() = LicenseStates.CpuLicenseState.CpuTrial
        ' Three CRLF-separated labelled lines (software name, version, machine id) that the user
        ' can copy when activating by other means.
        txtLicenseDetails.Text = "نرم‌افزار: " & SoftwareName & vbCrLf & "نسخه: " & SoftwareVersion & vbCrLf & "رایانه: " & CpuLicensing.SecureCpuLicense.MachineId()
        ' Created before the timer starts, so the helper exists before any advert or activation
        ' work can run.
        _securityHelper = New MZSecurity
        ' 500 ms gives the form time to paint before the download begins.
        tmrAuto.Interval = 500
        tmrAuto.Start()
    End Sub

    Private Sub btnOnline_Click(sender As Object, e As EventArgs) Handles btnOnline.Click
        ' Online activation lives on NavigationPage2, trial on NavigationPage3, offline on
        ' NavigationPage4, and Back returns to NavigationPage1.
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
    ''' Both the activation and the trial agreement links open the same modal agreement dialog owned
    ''' by this form.
    ''' </summary>
    Private Sub btnNote_Click(sender As Object, e As EventArgs) Handles btnNote.Click, btnTrialAgreement.Click
        Dim _agreement As New frmAgreementFa
        _agreement.ShowDialog(Me)
    End Sub
#End Region

#Region "Advertisement Download"
    ''' <summary>Starts the advert download once the dialog is up.</summary>
    Private Sub tmrAuto_Tick(sender As Object, e As EventArgs) Handles tmrAuto.Tick
        ' Stopping before starting the worker keeps later ticks from queuing repeat downloads; the
        ' IsBusy check also skips a second start while one is still running.
        tmrAuto.Stop()
        If Not bgwAdvertisemenrt.IsBusy Then bgwAdvertisemenrt.RunWorkerAsync()
    End Sub

    Private Sub bgwAdvertisemenrt_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwAdvertisemenrt.DoWork
        ' Runs on the worker thread, so it must not touch controls; the image array travels back
        ' through e.Result to the completed handler on the UI thread.
        e.Result = Adverts.Fetch({fdlDownloader_0, fdlDownloader_1, fdlDownloader_2, fdlDownloader_3})
    End Sub

    Private Sub bgwAdvertisemenrt_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAdvertisemenrt.RunWorkerCompleted
        ' Reading e.Result rethrows any exception DoWork raised, and the code below reads indexes
        ' 0 to 3, so the array must hold at least four slots.
        Dim _ads = DirectCast(e.Result, Image())
        ' Null slots leave the designer's default picture in place; for example, if only the third
        ' download succeeds, only Advertise_2 changes.
        If _ads(0) IsNot Nothing Then Advertise_0 = _ads(0)
        If _ads(1) IsNot Nothing Then Advertise_1 = _ads(1)
        If _ads(2) IsNot Nothing Then Advertise_2 = _ads(2)
        If _ads(3) IsNot Nothing Then Advertise_3 = _ads(3)
    End Sub
#End Region


#Region "Activation"
    Private Function ActivationFields() As String()
        ' Each entry is a key=value string; the Boolean is converted to text, so a ticked upgrade
        ' box sends "Upgrade=True" and an unticked one "Upgrade=False".
        Return {"Serial=" & txtSerialNumber.Text, "Title=" & txtTitle.Text, "FirstName=" & txtFirstName.Text, "LastName=" & txtLastName.Text, "Country=" & txtCountry.Text,
                "Email=" & txtEmail.Text, "Company=" & txtCompany.Text, "Mobile=" & txtMobile.Text, "Upgrade=" & chkUpgrade.Checked}
    End Function

    Private Function TrialFields() As String()
        ' Trial requests carry only six fields: no company, mobile or upgrade flag, since the
        ' trial page does not collect them.
        Return {"Serial=" & txtTrialSerial.Text, "Title=" & txtTitleTrial.Text, "FirstName=" & txtFirstNameTrial.Text, "LastName=" & txtLastNameTrial.Text,
                "Country=" & txtCountrytrial.Text, "Email=" & txtEmailTrial.Text}
    End Function

    Private Function ActivationComplete() As Boolean
        ' True marks the full activation check, while the trial check passes False; both report
        ' problems through the same invalid-serial and invalid-field messages.
        Return _securityHelper.IsComplete(Me, True, txtSerialNumber.Text, txtFirstName.Text, txtLastName.Text, txtEmail.Text, chkAgreement.Checked, msgInvalidSerial, msgInvalid)
    End Function

    Private Function TrialComplete() As Boolean
        Return _securityHelper.IsComplete(Me, False, txtTrialSerial.Text, txtFirstNameTrial.Text, txtLastNameTrial.Text, txtEmailTrial.Text, chkTrialAgreement.Checked, msgInvalidSerial, msgInvalid)
    End Function

    Private Sub btnOnlineActivate_Click(sender As Object, e As EventArgs) Handles btnOnlineActivate.Click
        ' Nothing is sent unless validation passes. The online activation uses the prgProgress bar
        ' and passes True, where the trial uses prgTrial and False, and both share the same error,
        ' activated and sent messages.
        If ActivationComplete() Then _securityHelper.SendOnline(Me, _securityHelper.CreateRequest("Activation", ActivationFields()), prgProgress, True, msgError, msgActivated, msgSent)
    End Sub

    Private Sub btnTrialOnline_Click(sender As Object, e As EventArgs) Handles btnTrialOnline.Click
        If TrialComplete() Then _securityHelper.SendOnline(Me, _securityHelper.CreateRequest("Trial", TrialFields()), prgTrial, False, msgError, msgActivated, msgSent)
    End Sub

    Private Sub btnOfflineRequest_Click(sender As Object, e As EventArgs) Handles btnOfflineRequest.Click
        ' Builds the same activation request as the online path but saves it locally, reporting
        ' success or a directory or file access problem through the three messages.
        If ActivationComplete() Then _securityHelper.SaveRequest(Me, _securityHelper.CreateRequest("Activation", ActivationFields()), msgRequestCreated, msgAccessDir, msgAccess)
    End Sub

    Private Sub btnTrialRequest_Click(sender As Object, e As EventArgs) Handles btnTrialRequest.Click
        ' The trial request file is built from the trial fields and saved through the same path as
        ' an activation request.
        If TrialComplete() Then _securityHelper.SaveRequest(Me, _securityHelper.CreateRequest("Trial", TrialFields()), msgRequestCreated, msgAccessDir, msgAccess)
    End Sub

    ''' <summary>Activates with the licence entered on the offline page; one that does not verify changes nothing.</summary>
    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        ' Trimming drops whitespace picked up when the key is pasted, so a key copied with a
        ' trailing newline still verifies.
        If _securityHelper.Activate(txtLicense.Text.Trim()) Then
            msgActivated.Show(Me)
        Else
            msgErrorAct.Show(Me)
        End If
    End Sub

    Private Sub btnReactivate_Click(sender As Object, e As EventArgs) Handles btnReactivate.Click
        ' Reactivation codes are entered in a separate modal dialog owned by this form.
        Dim _reactivation As New frmEnterReactivationCodeFa
        _reactivation.ShowDialog(Me)
    End Sub
#End Region

End Class
