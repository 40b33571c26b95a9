Partial Class frmTrialAlertFa
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.AdPictureOne = New DevExpress.XtraEditors.PictureEdit()
        Me.AdPictureTwo = New DevExpress.XtraEditors.PictureEdit()
        Me.AdPictureThree = New DevExpress.XtraEditors.PictureEdit()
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
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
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
        Me.fdlDownloader_0 = New TelvaLin.Tools.FileDownloader()
        Me.fdlDownloader_1 = New TelvaLin.Tools.FileDownloader()
        Me.fdlDownloader_2 = New TelvaLin.Tools.FileDownloader()
        Me.fdlDownloader_3 = New TelvaLin.Tools.FileDownloader()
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
        Me.pbLogo.Bounds = New System.Drawing.Rectangle(644, 12, 64, 64)
        Me.pbLogo.Name = "pbLogo"
        Me.lblSoftware.Bounds = New System.Drawing.Rectangle(348, 12, 288, 22)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescription.Bounds = New System.Drawing.Rectangle(348, 40, 288, 36)
        Me.lblDescription.Name = "lblDescription"
        Me.nvPages.Pages.Add(Me.NavigationPage1)
        Me.nvPages.Pages.Add(Me.NavigationPage2)
        Me.nvPages.Pages.Add(Me.NavigationPage3)
        Me.nvPages.Pages.Add(Me.NavigationPage4)
        Me.nvPages.Bounds = New System.Drawing.Rectangle(348, 84, 360, 440)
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
        Me.NavigationPage1.Controls.Add(Me.PanelControl1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Caption = "انتخاب"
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
        Me.NavigationPage2.Caption = "فعال‌سازی آنلاین"
        Me.NavigationPage3.Controls.Add(Me.LabelControl15)
        Me.NavigationPage3.Controls.Add(Me.LabelControl16)
        Me.NavigationPage3.Controls.Add(Me.txtTrialSerial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl17)
        Me.NavigationPage3.Controls.Add(Me.txtTitleTrial)
        Me.NavigationPage3.Controls.Add(Me.LabelControl18)
        Me.NavigationPage3.Controls.Add(Me.txtFirstNameTrial)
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
        Me.NavigationPage3.Caption = "نسخه آزمایشی"
        Me.NavigationPage4.Controls.Add(Me.LabelControl22)
        Me.NavigationPage4.Controls.Add(Me.LabelControl23)
        Me.NavigationPage4.Controls.Add(Me.txtLicenseDetails)
        Me.NavigationPage4.Controls.Add(Me.LabelControl24)
        Me.NavigationPage4.Controls.Add(Me.txtLicense)
        Me.NavigationPage4.Controls.Add(Me.btnActivate)
        Me.NavigationPage4.Controls.Add(Me.LabelControl25)
        Me.NavigationPage4.Controls.Add(Me.btnReactivate)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Caption = "فعال‌سازی آفلاین"
        Me.btnBack.Bounds = New System.Drawing.Rectangle(618, 532, 90, 27)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Text = "بازگشت"
        Me.btnClose.Bounds = New System.Drawing.Rectangle(348, 532, 90, 27)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "بستن"
        Me.pbCompany.Bounds = New System.Drawing.Rectangle(588, 566, 120, 72)
        Me.pbCompany.Name = "pbCompany"
        Me.AdPictureOne.Bounds = New System.Drawing.Rectangle(12, 12, 328, 248)
        Me.AdPictureOne.Name = "AdPictureOne"
        Me.AdPictureTwo.Bounds = New System.Drawing.Rectangle(12, 266, 328, 122)
        Me.AdPictureTwo.Name = "AdPictureTwo"
        Me.AdPictureThree.Bounds = New System.Drawing.Rectangle(12, 394, 328, 122)
        Me.AdPictureThree.Name = "AdPictureThree"
        Me.PictureBox1.Bounds = New System.Drawing.Rectangle(13, 522, 326, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LabelControl1.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "چگونه ادامه می‌دهید؟"
        Me.btnOnline.Bounds = New System.Drawing.Rectangle(202, 36, 150, 27)
        Me.btnOnline.Name = "btnOnline"
        Me.btnOnline.Text = "فعال‌سازی آنلاین"
        Me.LabelControl2.Bounds = New System.Drawing.Rectangle(8, 36, 186, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "فعال‌سازی از راه اینترنت با شماره سریال"
        Me.btnOfline.Bounds = New System.Drawing.Rectangle(202, 84, 150, 27)
        Me.btnOfline.Name = "btnOfline"
        Me.btnOfline.Text = "فعال‌سازی آفلاین"
        Me.LabelControl3.Bounds = New System.Drawing.Rectangle(8, 84, 186, 40)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "فعال‌سازی با مجوزی که با ایمیل دریافت کرده‌اید"
        Me.btnTrial.Bounds = New System.Drawing.Rectangle(202, 132, 150, 27)
        Me.btnTrial.Name = "btnTrial"
        Me.btnTrial.Text = "نسخه آزمایشی"
        Me.LabelControl4.Bounds = New System.Drawing.Rectangle(8, 132, 186, 40)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "درخواست مجوز آزمایشی برای این رایانه"
        Me.LabelControl5.Bounds = New System.Drawing.Rectangle(8, 180, 344, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.chkTrial.Bounds = New System.Drawing.Rectangle(8, 204, 344, 20)
        Me.chkTrial.Name = "chkTrial"
        Me.chkTrial.Text = "ادامه در حالت آزمایشی"
        Me.LabelControl6.Bounds = New System.Drawing.Rectangle(8, 232, 186, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "پیشنهادهای ما را ببینید"
        Me.PanelControl1.Bounds = New System.Drawing.Rectangle(8, 264, 344, 168)
        Me.PanelControl1.Name = "PanelControl1"
        Me.LabelControl11.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "شماره سریال و مشخصات خود را وارد کنید:"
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
        Me.LayoutControlItem18.Text = "شماره سریال:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem20.Control = Me.txtTitle
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem20.Text = "عنوان:"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem21.Control = Me.txtFirstName
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem21.Text = "نام:"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem22.Control = Me.txtLastName
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem22.Text = "نام خانوادگی:"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem23.Control = Me.txtCountry
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem23.Text = "کشور:"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem24.Control = Me.txtEmail
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem24.Text = "ایمیل:"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem25.Control = Me.txtCompany
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem25.Text = "شرکت:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem26.Control = Me.txtMobile
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(336, 30)
        Me.LayoutControlItem26.Text = "تلفن همراه:"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.chkAgreement.Bounds = New System.Drawing.Rectangle(122, 322, 230, 20)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Text = "صحت اطلاعات را تأیید می‌کنم"
        Me.btnNote.Bounds = New System.Drawing.Rectangle(8, 320, 106, 23)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Text = "موافقت‌نامه"
        Me.chkUpgrade.Bounds = New System.Drawing.Rectangle(8, 346, 344, 20)
        Me.chkUpgrade.Name = "chkUpgrade"
        Me.chkUpgrade.Text = "ارتقا از نسخه قبلی"
        Me.prgProgress.Bounds = New System.Drawing.Rectangle(8, 372, 344, 16)
        Me.prgProgress.Name = "prgProgress"
        Me.btnOnlineActivate.Bounds = New System.Drawing.Rectangle(182, 396, 170, 27)
        Me.btnOnlineActivate.Name = "btnOnlineActivate"
        Me.btnOnlineActivate.Text = "فعال‌سازی آنلاین"
        Me.btnOfflineRequest.Bounds = New System.Drawing.Rectangle(8, 396, 166, 27)
        Me.btnOfflineRequest.Name = "btnOfflineRequest"
        Me.btnOfflineRequest.Text = "ساخت فایل درخواست"
        Me.LabelControl13.Bounds = New System.Drawing.Rectangle(8, 426, 344, 14)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "فایل درخواست را می‌توان با ایمیل فرستاد."
        Me.LabelControl15.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "درخواست مجوز آزمایشی:"
        Me.LabelControl16.Bounds = New System.Drawing.Rectangle(252, 40, 100, 20)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "شماره سریال:"
        Me.txtTrialSerial.Bounds = New System.Drawing.Rectangle(8, 38, 240, 20)
        Me.txtTrialSerial.Name = "txtTrialSerial"
        Me.LabelControl17.Bounds = New System.Drawing.Rectangle(252, 70, 100, 20)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "عنوان:"
        Me.txtTitleTrial.Bounds = New System.Drawing.Rectangle(8, 68, 240, 20)
        Me.txtTitleTrial.Name = "txtTitleTrial"
        Me.LabelControl18.Bounds = New System.Drawing.Rectangle(252, 100, 100, 20)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "نام:"
        Me.txtFirstNameTrial.Bounds = New System.Drawing.Rectangle(8, 98, 240, 20)
        Me.txtFirstNameTrial.Name = "txtFirstNameTrial"
        Me.txtLastNameTrial.Bounds = New System.Drawing.Rectangle(8, 126, 240, 20)
        Me.txtLastNameTrial.Name = "txtLastNameTrial"
        Me.LabelControl20.Bounds = New System.Drawing.Rectangle(252, 156, 100, 20)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Text = "کشور:"
        Me.txtCountrytrial.Bounds = New System.Drawing.Rectangle(8, 154, 240, 20)
        Me.txtCountrytrial.Name = "txtCountrytrial"
        Me.LabelControl21.Bounds = New System.Drawing.Rectangle(252, 186, 100, 20)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Text = "ایمیل:"
        Me.txtEmailTrial.Bounds = New System.Drawing.Rectangle(8, 184, 240, 20)
        Me.txtEmailTrial.Name = "txtEmailTrial"
        Me.chkTrialAgreement.Bounds = New System.Drawing.Rectangle(122, 220, 230, 20)
        Me.chkTrialAgreement.Name = "chkTrialAgreement"
        Me.chkTrialAgreement.Text = "صحت اطلاعات را تأیید می‌کنم"
        Me.btnTrialAgreement.Bounds = New System.Drawing.Rectangle(8, 218, 106, 23)
        Me.btnTrialAgreement.Name = "btnTrialAgreement"
        Me.btnTrialAgreement.Text = "موافقت‌نامه"
        Me.prgTrial.Bounds = New System.Drawing.Rectangle(8, 248, 344, 16)
        Me.prgTrial.Name = "prgTrial"
        Me.btnTrialOnline.Bounds = New System.Drawing.Rectangle(182, 272, 170, 27)
        Me.btnTrialOnline.Name = "btnTrialOnline"
        Me.btnTrialOnline.Text = "درخواست آنلاین"
        Me.btnTrialRequest.Bounds = New System.Drawing.Rectangle(8, 272, 166, 27)
        Me.btnTrialRequest.Name = "btnTrialRequest"
        Me.btnTrialRequest.Text = "ساخت فایل درخواست"
        Me.LabelControl22.Bounds = New System.Drawing.Rectangle(8, 8, 344, 20)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Text = "فعال‌سازی آفلاین"
        Me.LabelControl23.Bounds = New System.Drawing.Rectangle(8, 32, 344, 30)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Text = "این مشخصات را همراه درخواست بفرستید؛ مجوز با ایمیل می‌آید."
        Me.txtLicenseDetails.Bounds = New System.Drawing.Rectangle(8, 66, 344, 120)
        Me.txtLicenseDetails.Name = "txtLicenseDetails"
        Me.txtLicenseDetails.Properties.ReadOnly = True
        Me.LabelControl24.Bounds = New System.Drawing.Rectangle(8, 194, 344, 20)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Text = "مجوز دریافتی را اینجا بگذارید:"
        Me.txtLicense.Bounds = New System.Drawing.Rectangle(8, 216, 344, 20)
        Me.txtLicense.Name = "txtLicense"
        Me.btnActivate.Bounds = New System.Drawing.Rectangle(202, 244, 150, 27)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Text = "فعال‌سازی"
        Me.LabelControl25.Bounds = New System.Drawing.Rectangle(8, 280, 344, 36)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Text = "نرم‌افزار را غیرفعال کرده‌اید؟ با کد خود دوباره فعال کنید."
        Me.btnReactivate.Bounds = New System.Drawing.Rectangle(202, 322, 150, 27)
        Me.btnReactivate.Name = "btnReactivate"
        Me.btnReactivate.Text = "فعال‌سازی دوباره"
        'Messages
        Me.msgSubmitted.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSubmitted.Text = "درخواست فعال‌سازی شما ثبت شد."
        Me.msgSubmitted.Title = "فعال‌سازی"
        Me.msgSubmitted.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgAleadySubmited.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAleadySubmited.Text = "این درخواست پیش‌تر ثبت شده است."
        Me.msgAleadySubmited.Title = "فعال‌سازی"
        Me.msgAleadySubmited.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgInvalidSerial.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgInvalidSerial.Text = "لطفاً شماره سریال را وارد کنید."
        Me.msgInvalidSerial.Title = "شماره سریال"
        Me.msgInvalidSerial.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgActivated.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgActivated.Text = "نرم‌افزار فعال شد. سپاسگزاریم."
        Me.msgActivated.Title = "فعال‌سازی"
        Me.msgActivated.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgAccess.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAccess.Text = "فایل درخواست نوشته نشد."
        Me.msgAccess.Title = "دسترسی"
        Me.msgAccess.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgAccessDir.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgAccessDir.Text = "پوشه انتخاب‌شده قابل نوشتن نیست. پوشه دیگری انتخاب کنید."
        Me.msgAccessDir.Title = "دسترسی"
        Me.msgAccessDir.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgRequestCreated.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgRequestCreated.Text = "فایل درخواست ساخته شد. لطفاً آن را با ایمیل برای ما بفرستید."
        Me.msgRequestCreated.Title = "درخواست"
        Me.msgRequestCreated.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgError.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgError.Text = "ارتباط با سرور مجوز برقرار نشد. بعداً دوباره تلاش کنید."
        Me.msgError.Title = "خطا"
        Me.msgError.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgSpeed.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSpeed.Text = "سرعت اتصال کم است. بعداً دوباره تلاش کنید."
        Me.msgSpeed.Title = "اتصال"
        Me.msgSpeed.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgSubmittedTrial.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSubmittedTrial.Text = "درخواست نسخه آزمایشی شما ثبت شد."
        Me.msgSubmittedTrial.Title = "نسخه آزمایشی"
        Me.msgSubmittedTrial.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgSent.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgSent.Text = "سرور مجوز پاسخ داد."
        Me.msgSent.Title = "سرور مجوز"
        Me.msgSent.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgInvalid.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgInvalid.Text = "لطفاً نام، نام خانوادگی و ایمیل را وارد و موافقت‌نامه را تأیید کنید."
        Me.msgInvalid.Title = "مشخصات"
        Me.msgInvalid.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me.msgErrorAct.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.msgErrorAct.Text = "این مجوز برای این رایانه معتبر نیست."
        Me.msgErrorAct.Title = "مجوز"
        Me.msgErrorAct.Buttons = System.Windows.Forms.MessageBoxButtons.OK
        '
        'frmTrialAlertFa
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
        Me.Controls.Add(Me.AdPictureOne)
        Me.Controls.Add(Me.AdPictureTwo)
        Me.Controls.Add(Me.AdPictureThree)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrialAlertFa"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مجوز نرم‌افزار"
        Me.ResumeLayout(False)

    End Sub
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents AdPictureTwo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents AdPictureOne As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents nvPages As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents AdPictureThree As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnTrial As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOfline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOnline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnOfflineRequest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOnlineActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prgProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAgreement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountry As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSerialNumber As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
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
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTrialSerial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtLicenseDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLicense As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem

End Class
