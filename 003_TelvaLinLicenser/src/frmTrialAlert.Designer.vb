Partial Class frmTrialAlert
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.pbLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lblSoftware = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.nvPages = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.pbCompany = New DevExpress.XtraEditors.PictureEdit()
        Me.AdPictureFirst = New DevExpress.XtraEditors.PictureEdit()
        Me.AdPictureSecond = New DevExpress.XtraEditors.PictureEdit()
        Me.AdPictureThird = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOnline = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOfline = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTrial = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTrial = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New TelvaLin.Licenser.uc_Offers()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSerialNumber = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTitle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCountry = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.chkAgreement = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNote = New DevExpress.XtraEditors.SimpleButton()
        Me.chkUpgrade = New DevExpress.XtraEditors.CheckEdit()
        Me.prgProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.btnOnlineActivate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOfflineRequest = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrialSerial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitleTrial = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirstNameTrial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastNameTrial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCountrytrial = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailTrial = New DevExpress.XtraEditors.TextEdit()
        Me.chkTrialAgreement = New DevExpress.XtraEditors.CheckEdit()
        Me.btnTrialAgreement = New DevExpress.XtraEditors.SimpleButton()
        Me.prgTrial = New DevExpress.XtraEditors.ProgressBarControl()
        Me.btnTrialOnline = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTrialRequest = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicenseDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLicense = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnActivate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.btnReactivate = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstFileDownloader = New TelvaLin.Tools.FileDownloader()
        Me.SecondFileDownloader = New TelvaLin.Tools.FileDownloader()
        Me.ThirdFileDownloader = New TelvaLin.Tools.FileDownloader()
        Me.FourthFileDownloader = New TelvaLin.Tools.FileDownloader()
        Me.bgwAdvertisemenrt = New System.ComponentModel.BackgroundWorker()
        Me.tmrAuto = New System.Windows.Forms.Timer(Me._components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me._components)
        Me.msgSubmitted = New TelvaLin.Message.Message()
        Me.msgAleadySubmited = New TelvaLin.Message.Message()
        Me.msgInvalidSerial = New TelvaLin.Message.Message()
        Me.msgActivated = New TelvaLin.Message.Message()
        Me.msgAccess = New TelvaLin.Message.Message()
        Me.msgAccessDir = New TelvaLin.Message.Message()
        Me.msgRequestCreated = New TelvaLin.Message.Message()
        Me.msgError = New TelvaLin.Message.Message()
        Me.msgSpeed = New TelvaLin.Message.Message()
        Me.msgSubmittedTrial = New TelvaLin.Message.Message()
        Me.msgSent = New TelvaLin.Message.Message()
        Me.msgInvalid = New TelvaLin.Message.Message()
        Me.msgErrorAct = New TelvaLin.Message.Message()
        Me.SuspendLayout()
        Me.pbLogo.Bounds = New System.Drawing.Rectangle(12, 12, 64, 64)
        Me.pbLogo.Name = "pbLogo"
        Me.lblSoftware.Bounds = New System.Drawing.Rectangle(84, 12, 288, 22)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescription.Bounds = New System.Drawing.Rectangle(84, 40, 288, 36)
        Me.lblDescription.Name = "lblDescription"
        Me.nvPages.Pages.Add(Me.NavigationPage1)
        Me.nvPages.Pages.Add(Me.NavigationPage2)
        Me.nvPages.Pages.Add(Me.NavigationPage3)
        Me.nvPages.Pages.Add(Me.NavigationPage4)
        Me.nvPages.Bounds = New System.Drawing.Rectangle(12, 84, 360, 440)
        Me.nvPages.Name = "nvPages"
        Me.nvPages.SelectedPage = Me.NavigationPage1
        Me.NavigationPage1.Controls.Add(Me.LabelControl1)
        Me.NavigationPage1.Controls.Add(Me.btnOnline)
        Me.NavigationPage1.Controls.Add(Me.LabelControl2)
        Me.NavigationPage1.Controls.Add(Me.btnOfline)
        Me.NavigationPage1.Controls.Add(Me.LabelControl3)
        Me.NavigationPage1.Controls.Add(Me.btnTrial)
        Me.NavigationPage1.Controls.Add(Me.LabelControl4)
        Me.NavigationPage1.Controls.Add(Me.LabelControl5)
        Me.NavigationPage1.Controls.Add(Me.chkTrial)
        Me.NavigationPage1.Controls.Add(Me.LabelControl6)
        Me.NavigationPage1.Controls.Add(Me.SimpleButton1)
        Me.NavigationPage1.Controls.Add(Me.PanelControl1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Caption = "Choice"
        Me.NavigationPage2.Controls.Add(Me.LabelControl11)
        Me.NavigationPage2.Controls.Add(Me.LayoutControl3)
        Me.NavigationPage2.Controls.Add(Me.chkAgreement)
        Me.NavigationPage2.Controls.Add(Me.btnNote)
        Me.NavigationPage2.Controls.Add(Me.chkUpgrade)
        Me.NavigationPage2.Controls.Add(Me.prgProgress)
        Me.NavigationPage2.Controls.Add(Me.btnOnlineActivate)
        Me.NavigationPage2.Controls.Add(Me.btnOfflineRequest)
        Me.NavigationPage2.Controls.Add(Me.LabelControl13)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Caption = "Online Activation"
        Me.NavigationPage3.Controls.Add(Me.LabelControl15)
        Me.NavigationPage3.Controls.Add(Me.LabelControl16)
        Me.NavigationPage3.Controls.Add(Me.txtTrialSerial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl17)
        Me.NavigationPage3.Controls.Add(Me.txtTitleTrial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl18)
        Me.NavigationPage3.Controls.Add(Me.txtFirstNameTrial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl19)
        Me.NavigationPage3.Controls.Add(Me.txtLastNameTrial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl20)
        Me.NavigationPage3.Controls.Add(Me.txtCountrytrial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl21)
        Me.NavigationPage3.Controls.Add(Me.txtEmailTrial)
        Me.NavigationPage3.Controls.Add(Me.chkTrialAgreement)
        Me.NavigationPage3.Controls.Add(Me.btnTrialAgreement)
        Me.NavigationPage3.Controls.Add(Me.prgTrial)
        Me.NavigationPage3.Controls.Add(Me.btnTrialOnline)
        Me.NavigationPage3.Controls.Add(Me.btnTrialRequest)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Caption = "Trial"
        Me.NavigationPage4.Controls.Add(Me.LabelControl22)
        Me.NavigationPage4.Controls.Add(Me.LabelControl23)
        Me.NavigationPage4.Controls.Add(Me.txtLicenseDetails)
        Me.NavigationPage4.Controls.Add(Me.LabelControl24)
        Me.NavigationPage4.Controls.Add(Me.txtLicense)
        Me.NavigationPage4.Controls.Add(Me.btnActivate)
        Me.NavigationPage4.Controls.Add(Me.LabelControl25)
        Me.NavigationPage4.Controls.Add(Me.btnReactivate)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Caption = "Offline Activation"
        Me.btnBack.Bounds = New System.Drawing.Rectangle(12, 532, 90, 27)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Text = "Back"
        Me.btnClose.Bounds = New System.Drawing.Rectangle(282, 532, 90, 27)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Close"
        Me.pbCompany.Bounds = New System.Drawing.Rectangle(12, 566, 120, 72)
        Me.pbCompany.Name = "pbCompany"
        Me.AdPictureFirst.Bounds = New System.Drawing.Rectangle(380, 12, 328, 248)
        Me.AdPictureFirst.Name = "AdPictureFirst"
        Me.AdPictureSecond.Bounds = New System.Drawing.Rectangle(380, 266, 328, 122)
        Me.AdPictureSecond.Name = "AdPictureSecond"
        Me.AdPictureThird.Bounds = New System.Drawing.Rectangle(380, 394, 328, 122)
        Me.AdPictureThird.Name = "AdPictureThird"
        Me.PictureBox1.Bounds = New System.Drawing.Rectangle(381, 522, 326, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LabelControl1.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "How would you like to continue?"
        Me.btnOnline.Bounds = New System.Drawing.Rectangle(8, 36, 150, 27)
        Me.btnOnline.Name = "btnOnline"
        Me.btnOnline.Text = "Online Activation"
        Me.LabelControl2.Bounds = New System.Drawing.Rectangle(166, 36, 186, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Activate over the Internet with your serial number."
        Me.btnOfline.Bounds = New System.Drawing.Rectangle(8, 84, 150, 27)
        Me.btnOfline.Name = "btnOfline"
        Me.btnOfline.Text = "Offline Activation"
        Me.LabelControl3.Bounds = New System.Drawing.Rectangle(166, 84, 186, 40)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Activate with a licence that you received by email."
        Me.btnTrial.Bounds = New System.Drawing.Rectangle(8, 132, 150, 27)
        Me.btnTrial.Name = "btnTrial"
        Me.btnTrial.Text = "Trial"
        Me.LabelControl4.Bounds = New System.Drawing.Rectangle(166, 132, 186, 40)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Request a trial licence for this computer."
        Me.LabelControl5.Bounds = New System.Drawing.Rectangle(8, 180, 344, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.chkTrial.Bounds = New System.Drawing.Rectangle(8, 204, 344, 20)
        Me.chkTrial.Name = "chkTrial"
        Me.chkTrial.Text = "Continue in trial mode"
        Me.LabelControl6.Bounds = New System.Drawing.Rectangle(166, 232, 186, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "See what we offer."
        Me.SimpleButton1.Bounds = New System.Drawing.Rectangle(8, 230, 150, 27)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Text = "Offers"
        Me.PanelControl1.Bounds = New System.Drawing.Rectangle(8, 264, 344, 168)
        Me.PanelControl1.Name = "PanelControl1"
        Me.LabelControl11.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Enter your serial number and your details:"
        Me.LayoutControl3.Controls.Add(Me.txtSerialNumber)
        Me.LayoutControl3.Controls.Add(Me.txtTitle)
        Me.LayoutControl3.Controls.Add(Me.txtFirstName)
        Me.LayoutControl3.Controls.Add(Me.txtLastName)
        Me.LayoutControl3.Controls.Add(Me.txtCountry)
        Me.LayoutControl3.Controls.Add(Me.txtEmail)
        Me.LayoutControl3.Controls.Add(Me.txtCompany)
        Me.LayoutControl3.Controls.Add(Me.txtMobile)
        Me.LayoutControl3.Bounds = New System.Drawing.Rectangle(0, 20, 360, 290)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtTitle.Name = "txtTitle"
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtLastName.Name = "txtLastName"
        Me.txtCountry.Name = "txtCountry"
        Me.txtEmail.Name = "txtEmail"
        Me.txtCompany.Name = "txtCompany"
        Me.txtMobile.Name = "txtMobile"
        Me.LayoutControlItem18.Control = Me.txtSerialNumber
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem18.Text = "Serial number:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem19.Control = Me.txtTitle
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem19.Text = "Title:"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem21.Control = Me.txtFirstName
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem21.Text = "First name:"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem22.Control = Me.txtLastName
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem22.Text = "Last name:"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem23.Control = Me.txtCountry
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem23.Text = "Country:"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem24.Control = Me.txtEmail
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem24.Text = "Email:"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem25.Control = Me.txtCompany
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem25.Text = "Company:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem26.Control = Me.txtMobile
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem26.Text = "Mobile:"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.chkAgreement.Bounds = New System.Drawing.Rectangle(8, 322, 230, 20)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Text = "My details are correct"
        Me.btnNote.Bounds = New System.Drawing.Rectangle(246, 320, 106, 23)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Text = "Agreement"
        Me.chkUpgrade.Bounds = New System.Drawing.Rectangle(8, 346, 344, 20)
        Me.chkUpgrade.Name = "chkUpgrade"
        Me.chkUpgrade.Text = "Upgrade from an earlier version"
        Me.prgProgress.Bounds = New System.Drawing.Rectangle(8, 372, 344, 16)
        Me.prgProgress.Name = "prgProgress"
        Me.btnOnlineActivate.Bounds = New System.Drawing.Rectangle(8, 396, 170, 27)
        Me.btnOnlineActivate.Name = "btnOnlineActivate"
        Me.btnOnlineActivate.Text = "Activate Online"
        Me.btnOfflineRequest.Bounds = New System.Drawing.Rectangle(186, 396, 166, 27)
        Me.btnOfflineRequest.Name = "btnOfflineRequest"
        Me.btnOfflineRequest.Text = "Create Request File"
        Me.LabelControl13.Bounds = New System.Drawing.Rectangle(8, 426, 344, 14)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "A request file can be sent by email."
        Me.LabelControl15.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "Request a trial licence:"
        Me.LabelControl16.Bounds = New System.Drawing.Rectangle(8, 40, 100, 20)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "Serial number:"
        Me.txtTrialSerial.Bounds = New System.Drawing.Rectangle(112, 38, 240, 20)
        Me.txtTrialSerial.Name = "txtTrialSerial"
        Me.LabelControl17.Bounds = New System.Drawing.Rectangle(8, 70, 100, 20)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "Title:"
        Me.txtTitleTrial.Bounds = New System.Drawing.Rectangle(112, 68, 240, 20)
        Me.txtTitleTrial.Name = "txtTitleTrial"
        Me.LabelControl18.Bounds = New System.Drawing.Rectangle(8, 100, 100, 20)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "First name:"
        Me.txtFirstNameTrial.Bounds = New System.Drawing.Rectangle(112, 98, 240, 20)
        Me.txtFirstNameTrial.Name = "txtFirstNameTrial"
        Me.LabelControl19.Bounds = New System.Drawing.Rectangle(8, 130, 100, 20)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Text = "Last name:"
        Me.txtLastNameTrial.Bounds = New System.Drawing.Rectangle(112, 128, 240, 20)
        Me.txtLastNameTrial.Name = "txtLastNameTrial"
        Me.LabelControl20.Bounds = New System.Drawing.Rectangle(8, 160, 100, 20)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Text = "Country:"
        Me.txtCountrytrial.Bounds = New System.Drawing.Rectangle(112, 158, 240, 20)
        Me.txtCountrytrial.Name = "txtCountrytrial"
        Me.LabelControl21.Bounds = New System.Drawing.Rectangle(8, 190, 100, 20)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Text = "Email:"
        Me.txtEmailTrial.Bounds = New System.Drawing.Rectangle(112, 188, 240, 20)
        Me.txtEmailTrial.Name = "txtEmailTrial"
        Me.chkTrialAgreement.Bounds = New System.Drawing.Rectangle(8, 224, 230, 20)
        Me.chkTrialAgreement.Name = "chkTrialAgreement"
        Me.chkTrialAgreement.Text = "My details are correct"
        Me.btnTrialAgreement.Bounds = New System.Drawing.Rectangle(246, 222, 106, 23)
        Me.btnTrialAgreement.Name = "btnTrialAgreement"
        Me.btnTrialAgreement.Text = "Agreement"
        Me.prgTrial.Bounds = New System.Drawing.Rectangle(8, 252, 344, 16)
        Me.prgTrial.Name = "prgTrial"
        Me.btnTrialOnline.Bounds = New System.Drawing.Rectangle(8, 276, 170, 27)
        Me.btnTrialOnline.Name = "btnTrialOnline"
        Me.btnTrialOnline.Text = "Request Online"
        Me.btnTrialRequest.Bounds = New System.Drawing.Rectangle(186, 276, 166, 27)
        Me.btnTrialRequest.Name = "btnTrialRequest"
        Me.btnTrialRequest.Text = "Create Request File"
        Me.LabelControl22.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Text = "Offline activation"
        Me.LabelControl23.Bounds = New System.Drawing.Rectangle(8, 32, 344, 30)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Text = "Send these details with your request; the licence comes back by email."
        Me.txtLicenseDetails.Bounds = New System.Drawing.Rectangle(8, 66, 344, 120)
        Me.txtLicenseDetails.Name = "txtLicenseDetails"
        Me.txtLicenseDetails.Properties.ReadOnly = True
        Me.LabelControl24.Bounds = New System.Drawing.Rectangle(8, 194, 344, 20)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Text = "Paste the licence that you received:"
        Me.txtLicense.Bounds = New System.Drawing.Rectangle(8, 216, 344, 20)
        Me.txtLicense.Name = "txtLicense"
        Me.btnActivate.Bounds = New System.Drawing.Rectangle(8, 244, 150, 27)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Text = "Activate"
        Me.LabelControl25.Bounds = New System.Drawing.Rectangle(8, 280, 344, 36)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Text = "Deactivated this software before? Reactivate it with your code."
        Me.btnReactivate.Bounds = New System.Drawing.Rectangle(8, 322, 150, 27)
        Me.btnReactivate.Name = "btnReactivate"
        Me.btnReactivate.Text = "Reactivate"
        'Messages
        Me.msgSubmitted.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSubmitted.Text = "Your activation request has been submitted."
        Me.msgSubmitted.Title = "Activation"
        Me.msgAleadySubmited.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAleadySubmited.Text = "This request has already been submitted."
        Me.msgAleadySubmited.Title = "Activation"
        Me.msgInvalidSerial.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgInvalidSerial.Text = "Please enter your serial number."
        Me.msgInvalidSerial.Title = "Serial Number"
        Me.msgActivated.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgActivated.Text = "The software has been activated. Thank you."
        Me.msgActivated.Title = "Activation"
        Me.msgAccess.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAccess.Text = "The request file could not be written."
        Me.msgAccess.Title = "Access"
        Me.msgAccessDir.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAccessDir.Text = "The chosen folder cannot be written. Please choose another folder."
        Me.msgAccessDir.Title = "Access"
        Me.msgRequestCreated.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgRequestCreated.Text = "The request file has been created. Please send it to us by email."
        Me.msgRequestCreated.Title = "Request"
        Me.msgError.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgError.Text = "The licence server could not be reached. Please try again later."
        Me.msgError.Title = "Error"
        Me.msgSpeed.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSpeed.Text = "The connection is too slow. Please try again later."
        Me.msgSpeed.Title = "Connection"
        Me.msgSubmittedTrial.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSubmittedTrial.Text = "Your trial request has been submitted."
        Me.msgSubmittedTrial.Title = "Trial"
        Me.msgSent.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSent.Text = "The licence server has answered."
        Me.msgSent.Title = "Licence Server"
        Me.msgInvalid.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgInvalid.Text = "Please fill in your first name, last name and email, and confirm the agreement."
        Me.msgInvalid.Title = "Details"
        Me.msgErrorAct.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgErrorAct.Text = "The licence is not valid for this computer."
        Me.msgErrorAct.Title = "Licence"
        '
        'frmTrialAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 650)
        Me.Controls.Add(Me.pbLogo)
        Me.Controls.Add(Me.lblSoftware)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.nvPages)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pbCompany)
        Me.Controls.Add(Me.AdPictureFirst)
        Me.Controls.Add(Me.AdPictureSecond)
        Me.Controls.Add(Me.AdPictureThird)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrialAlert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licence"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pbCompany As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pbLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSoftware As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nvPages As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOnline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOfline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTrial As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtCountry As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkAgreement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOnlineActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prgProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOfflineRequest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnTrialRequest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTrialAgreement As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTrialOnline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prgTrial As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTrialAgreement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmailTrial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountrytrial As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtLastNameTrial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstNameTrial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitleTrial As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTrialSerial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtLicenseDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicense As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AdPictureSecond As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents AdPictureFirst As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrAuto As System.Windows.Forms.Timer
    Public WithEvents msgSubmitted As TelvaLin.Message.Message
    Public WithEvents msgAleadySubmited As TelvaLin.Message.Message
    Public WithEvents msgInvalidSerial As TelvaLin.Message.Message
    Public WithEvents msgActivated As TelvaLin.Message.Message
    Public WithEvents msgAccess As TelvaLin.Message.Message
    Public WithEvents msgAccessDir As TelvaLin.Message.Message
    Public WithEvents msgRequestCreated As TelvaLin.Message.Message
    Public WithEvents msgError As TelvaLin.Message.Message
    Public WithEvents msgSpeed As TelvaLin.Message.Message
    Friend WithEvents bgwAdvertisemenrt As System.ComponentModel.BackgroundWorker
    Friend WithEvents FirstFileDownloader As TelvaLin.Tools.FileDownloader
    Friend WithEvents SecondFileDownloader As TelvaLin.Tools.FileDownloader
    Friend WithEvents ThirdFileDownloader As TelvaLin.Tools.FileDownloader
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents AdPictureThird As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents msgSubmittedTrial As TelvaLin.Message.Message
    Public WithEvents msgSent As TelvaLin.Message.Message
    Friend WithEvents msgInvalid As TelvaLin.Message.Message
    Friend WithEvents FourthFileDownloader As TelvaLin.Tools.FileDownloader
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents msgErrorAct As TelvaLin.Message.Message
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTrial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents PanelControl1 As TelvaLin.Licenser.uc_Offers
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkUpgrade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReactivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem

End Class
