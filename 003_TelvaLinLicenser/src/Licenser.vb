' Gates an application on a stored licence and shows the alert, info or reactivation window that
' matches its state. Licenser is a designer component, and most of its window properties write
' into the shared mduGeneralParameters module, so every form and instance sees the same name, logo
' and language. _GetLicenseState loads the licence file from a folder when the file exists and
' reports a state. ShowMessage chooses a dialog from that state and the configured language, and
' it wires the main form's activation event so ProductActivated can be relayed. The module also
' works out remaining days and runs and the status text for trial alerts, and Invoker runs a
' common dialog on its own STA thread.
Option Explicit On
Imports Microsoft.Win32
Imports TelvaLin.Licenser.frmOffers
Imports System.Security.Cryptography
Imports TelvaLin.Licenser.mduGeneralParameters
Imports System.ComponentModel

  ''' <summary>
  ''' A Class object That controls application License Based on Telvalin License Data
  ''' </summary>
<ToolboxBitmap(GetType(Licenser), "TelvaLinLicenseMng.bmp")>
Public Class Licenser
    Inherits Component

#Region "Properties"
#Region "Window"
        ''' <summary>
        ''' Get Or Set Window Lock Mode that user streightly need
        ''' </summary>
        <Category("Window Options")>
        <Description("Lock Base Mode")>
        Public Property LockMode() As LockModes
            Get
                Return _LockMode
            End Get
            Set(ByVal value As LockModes)
                _LockMode = value
                ' Copied onto the shared licence store as well, where _GetStatusLine reads the
                ' mode to decide which remaining count to report.
                LicenseStorage.LicenseFile.LockMode = value
            End Set
        End Property
        ''' <summary>
        ''' Get or Set Software Logo
        ''' </summary>
        <Category("Window Options")>
        <Description("Software Logo")>
        Public Property Logo() As Drawing.Image
            Get
                ' These properties store their values in the shared module, so every Licenser
                ' instance reads and writes the same name, logo, icon, version, extension and
                ' description. LockMode is read per instance, but its setter hands it to the shared stored licence.
                Return mduGeneralParameters.SoftwareLogo
            End Get
            Set(ByVal value As Drawing.Image)
                mduGeneralParameters.SoftwareLogo = value
            End Set
        End Property

        ''' <summary>
        ''' Get or Set Software Icon
        ''' </summary>
        <Category("Window Options")>
        <Description("Software Icon")>
        Public Property Icon() As Drawing.Icon
        Get
            Return mduGeneralParameters.SoftwareIcon
        End Get
        Set(ByVal value As Drawing.Icon)
            mduGeneralParameters.SoftwareIcon = value
        End Set
        End Property
        ''' <summary>
        ''' Get or set Software Name
        ''' </summary>
        <Category("Window Options")>
        <Description("Software Name")>
        Public Property Software() As String
        Get
          Return mduGeneralParameters.SoftwareName
         End Get
         Set(ByVal value As String)
             mduGeneralParameters.SoftwareName = value
         End Set
         End Property
         ''' <summary>
         ''' Get Or Set Software Version
         ''' </summary>
         <Category("Window Options")>
         <Description("Software Version")>
         Public Property Version() As String
        Get
            Return mduGeneralParameters.SoftwareVersion
        End Get
        Set(ByVal value As String)
            mduGeneralParameters.SoftwareVersion = value
        End Set
        End Property
        ''' <summary>
        ''' Get Or Set file extension of software module (e.g. *.fib_license)
        ''' </summary>
        <Category("Window Options")>
        <Description("License File Extension (e.g. *.fib_license)")>
        Public Property Extension() As String
            Get
                Return mduGeneralParameters.LicenseExtension
            End Get
            Set(ByVal value As String)
                mduGeneralParameters.LicenseExtension = value
            End Set
        End Property

        ''' <summary>
        ''' Get Or Set Software Description
        ''' </summary>
        <Category("Window Options")>
        <Description("Software Description - Old Lock Not Usable")>
        Public Property Description() As String
            Get
                Return mduGeneralParameters.SoftwareDescription
            End Get
            Set(ByVal value As String)
                mduGeneralParameters.SoftwareDescription = value
            End Set
        End Property
        ''' <summary>
        ''' Each instance reads Custom until the designer or caller sets another; the stored licence is judged by the mode set last.
        ''' </summary>
        Private _LockMode As LockModes = mduGeneralParameters.LockModes.Custom
#End Region
#Region "Advertisement"
        ''' <summary>
        ''' The four advertisement images default to Nothing. Only the ShowMessage overload that
        ''' takes an owner copies them onto the trial alert forms; the parameterless overload does
        ''' not pass them on.
        ''' </summary>
        Private _Advertise_0 As Image = Nothing
        Private _Advertise_1 As Image = Nothing
        Private _Advertise_2 As Image = Nothing
        Private _Advertise_3 As Image = Nothing
        ''' <summary>
        ''' a Picture to show in demo mode in message (328 - 248)
        ''' </summary>
        <Category("Advertisement")>
        <Description("Image Size 328;248")>
        Public Property Advertise_0() As Image
            Get
                Return _Advertise_0
            End Get
            Set(ByVal value As Image)
                _Advertise_0 = value
            End Set
        End Property
        ''' <summary>
        ''' a Picture to show in demo mode in message (328 - 122)
        ''' </summary>
        <Category("Advertisement")>
        <Description("Image Size 328;122")>
        Public Property Advertise_1() As Image
            Get
                Return _Advertise_1
            End Get
            Set(ByVal value As Image)
                _Advertise_1 = value
            End Set
        End Property
        ''' <summary>
        ''' a Picture to show in demo mode in message (328 - 122)
        ''' </summary>
        <Category("Advertisement")>
        <Description("Image Size 328;122")>
        Public Property Advertise_2() As Image
            Get
                Return _Advertise_2
            End Get
            Set(ByVal value As Image)
                _Advertise_2 = value
            End Set
        End Property
        ''' <summary>
        ''' a Picture to show in demo mode in message (326 - 118)
        ''' </summary>
        <Category("Advertisement")>
        <Description("Image Size 326;118")>
        Public Property Advertise_3() As Image
            Get
                Return _Advertise_3
            End Get
            Set(ByVal value As Image)
                _Advertise_3 = value
            End Set
        End Property
#End Region
#Region "Mode"
        ''' <summary>
        ''' Shows is the software acceptable for running
        ''' </summary>
        <Category("Load Mode")>
        Public Property StartUp() As Boolean
            Get
                ' Stored in the shared module and True by default, so every Licenser instance
                ' reports and changes the same flag.
                Return mduGeneralParameters.IsStartUp
            End Get
            Set(ByVal value As Boolean)
                mduGeneralParameters.IsStartUp = value
            End Set
        End Property
#End Region
#End Region

    ''' <summary>
        ''' Main Object that Handle License Valdiation Process
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

        ''' <summary>
        ''' Happen After System known as activated
        ''' </summary>
Public Event ProductActivated()

        ''' <summary>
        ''' System Use Internally for get License State
        ''' </summary>
    Public Function _GetLicenseState(Optional ByVal _path As String = "")
        ' An empty argument stands for the application's own folder. Any other value is treated as
        ' a folder, because the fixed licence file name is appended to it.
        If _path = "" Then _path = My.Application.Info.DirectoryPath

        ' The file name is spelled out as a chain of character codes. This check and the Load
        ' below build the same string, so a change to one must be copied to the other.
        If FileIO.FileSystem.FileExists(_path & Strings.ChrW(92) & Strings.ChrW(79) & Strings.ChrW(55) & Strings.ChrW(101) & Strings.ChrW(56) & Strings.ChrW(57) & Strings.ChrW(55) & Strings.ChrW(66) & Strings.ChrW(65) & Strings.ChrW(54) & Strings.ChrW(70) & Strings.ChrW(46) & Strings.ChrW(100) & Strings.ChrW(97) & Strings.ChrW(116) & Strings.ChrW(55)) Then
            LicenseStorage.LicenseFile.Load(_path & Strings.ChrW(92) & Strings.ChrW(79) & Strings.ChrW(55) & Strings.ChrW(101) & Strings.ChrW(56) & Strings.ChrW(57) & Strings.ChrW(55) & Strings.ChrW(66) & Strings.ChrW(65) & Strings.ChrW(54) & Strings.ChrW(70) & Strings.ChrW(46) & Strings.ChrW(100) & Strings.ChrW(97) & Strings.ChrW(116) & Strings.ChrW(55))
            ' After loading, the returned state comes from the CPU-bound record read by
            ' SecureCpuLicense, not directly from the LicenseFile just loaded.
            Return CpuLicensing.SecureCpuLicense.Read().GetState()
        Else
            ' Without the file, the state of whatever licence LicenseFile already holds is
            ' returned. The function declares no return type, so the state comes back as Object
            ' and callers compare it in Select Case.
            Return LicenseStorage.LicenseFile.Current().GetState()
        End If
    End Function

    ''' <summary>
    ''' Assigned only by ShowMessage, to the default My.Forms instance. Until then it is Nothing,
    ''' SoftwareActivated from that form has no handler here, and ProductActivated cannot fire.
    ''' </summary>
    Dim WithEvents _frmMain As frmMain

        ''' <summary>
        ''' System Use Internally, Notify After Application Activated
        ''' </summary>
    Public Sub _Activated() Handles _frmMain.SoftwareActivated
        ' Relays the main form's activation so host code can subscribe on the component instead of
        ' on the form.
        RaiseEvent ProductActivated()
    End Sub

#Region "ReActivation Code"
        ''' <summary>
        ''' It allow end user to refresh and Reactivate license on the fly
        ''' </summary>
        ''' <param name="_code">Reactivation Code</param>
    Public Function Reactivate(_code As String)
        ' The code is passed through untouched, and the reactivation module's result is returned
        ' as Object because no return type is declared.
        Return Reactivation.ProcessReactivate.GetReactivationStatus(_code)
    End Function
#End Region

#Region "Messages"
        ''' <summary>
        ''' Show License Alert Message To end User
        ''' </summary>
        ''' <returns>CustomDialogResults</returns>
    Public Function ShowMessage() As CustomDialogResults

            ' Both the English and the Persian alert are built up front and skinned alike.
            ' Language later decides which one is shown; the other is simply dropped.
            Dim _dialog As New frmTrialAlert
            Dim _dialogfa As New frmTrialAlertFa
            _frmMain = My.Forms.frmMain
        With _dialog
                ' Crypto.GetSkin supplies the skin name for each form's look-and-feel component.
                .DefaultLookAndFeel1.LookAndFeel.SkinName = Crypto.GetSkin
            End With

            With _dialogfa
                .DefaultLookAndFeel1.LookAndFeel.SkinName = Crypto.GetSkin
            End With

            ' Each dialog state below returns ExitApplication (0) whatever the user does in the
            ' dialog. For example, a trial state shows the alert with the logo and still returns
            ' 0.
            Select Case _GetLicenseState()
                Case LicenseStates.CpuLicenseState.CpuCustom
                    ' The custom state shows the licence info window and then drops out of the
                    ' Select to the final return.
                    ShowLicenseInfo()
                Case LicenseStates.CpuLicenseState.CpuTrial
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuActivated
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuExpired
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuWrongClock
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    End If
                ' PrepareActivated asks for a reactivation code instead of showing the trial
                ' alert. The English and Persian entry forms are separate types.
                Case LicenseStates.CpuLicenseState.PrepareActivated
                    If mduGeneralParameters.Language = Languages.English Then
                        Dim _dialog1 = New frmEnterReactivationCode
                        _dialog1.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    Else
                        Dim _dialog1 = New frmEnterReactivationCodeFa
                        _dialog1.ShowDialog()
                        Return CustomDialogResults.ExitApplication
                    End If
            End Select
            ' Reached after the CpuCustom case, or for any state with no case. The caller then
            ' receives 2, a number outside the two named CustomDialogResults members.
            Return 2
    End Function
        ''' <summary>
        ''' Show License Alert Message To end User
        ''' </summary>
        ''' <param name="_owner">the window Associated to Alert message</param>
    Public Function ShowMessage(_owner As IWin32Window) As CustomDialogResults
            ' Differs from the parameterless overload in several ways. It copies the four
            ' advertisement images onto both alerts, sets no skin and passes the owner to
            ' ShowDialog. It also has no PrepareActivated case, so that state falls through to
            ' return 2.
            Dim _dialog As New frmTrialAlert
            Dim _dialogfa As New frmTrialAlertFa
            _frmMain = My.Forms.frmMain

            With _dialog
                .Advertise_0 = Advertise_0
                .Advertise_1 = Advertise_1
                .Advertise_2 = Advertise_2
                .Advertise_3 = Advertise_3
            End With

            With _dialogfa
                .Advertise_0 = Advertise_0
                .Advertise_1 = Advertise_1
                .Advertise_2 = Advertise_2
                .Advertise_3 = Advertise_3
            End With

            Select Case _GetLicenseState()
                Case LicenseStates.CpuLicenseState.CpuCustom
                    ShowLicenseInfo()
                Case LicenseStates.CpuLicenseState.CpuTrial
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuActivated
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuExpired
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    End If
                Case LicenseStates.CpuLicenseState.CpuWrongClock
                    If mduGeneralParameters.Language = Languages.English Then
                        _dialog.pbLogo.Image = Logo
                        _dialog.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    Else
                        _dialogfa.pbLogo.Image = Logo
                        _dialogfa.ShowDialog(_owner)
                        Return CustomDialogResults.ExitApplication
                    End If
            End Select
            Return 2
    End Function

#End Region

    ''' <summary>
    ''' English selects frmReactivate, and any other language selects frmDeactivate. Both are shown
    ''' modally, and nothing is returned to the caller.
    ''' </summary>
    Public Sub DeactivateApp()
        If mduGeneralParameters.Language = Languages.English Then
            Dim _frm = New frmReactivate
            _frm.ShowDialog()
        Else
            Dim _frm = New frmDeactivate
            _frm.ShowDialog()
        End If
    End Sub

#Region "LicenseInfos"
    Public Sub ShowLicenseInfo()
        ' Called for its side effect: if the licence file exists, it is reloaded before the info
        ' window opens. The returned state is discarded.
        _GetLicenseState()
        Dim _Information = New InfoForms.UILicenseInfo
        _Information.ShowDialog()
    End Sub

    ''' <summary>
    ''' This and ShowOffers open modal windows with no owner and ignore the dialog result.
    ''' </summary>
    Public Sub ShowAbout()
        Dim _ShowAbout = New AboutForms.frmAbout
        _ShowAbout.ShowDialog()
    End Sub
    Public Sub ShowOffers()
        Dim _Offers = New frmOffers
        _Offers.ShowDialog()
    End Sub
#End Region

End Class

        ''' <summary>
        ''' Module members are shared across the whole program. Licenser's properties, the forms and
        ''' the status helpers therefore all read one copy of these settings and counters.
        ''' </summary>
        Public Module mduGeneralParameters

#Region "Window"

            ''' <summary>
            ''' Custom is 0 and is the starting value of Licenser.LockMode. DaysExe counts both days
            ''' and runs, as _GetStatusLine shows.
            ''' </summary>
            Public Enum LockModes
                [Custom]
                [Days]
                [Dates]
                [Executions]
                [TotalTime]
                [DaysExe]
            End Enum

            ''' <summary>
            ''' Software Icon Of Window
            ''' </summary>
            Property SoftwareIcon As Drawing.Icon = Nothing
            ''' <summary>
            ''' Software Logo Of Window
            ''' </summary>
            Property SoftwareLogo As Drawing.Image = Nothing
            ''' <summary>
            ''' Software Name Of Project
            ''' </summary>
            Property SoftwareName As String = ""
            ''' <summary>
            ''' Software Version Of Project
            ''' </summary>
            Property SoftwareVersion As String = ""
            ''' <summary>
            ''' Software Description
            ''' </summary>
            Property SoftwareDescription As String = ""
            ''' <summary>
            ''' Software File Extension For Save Project
            ''' </summary>
            Property LicenseExtension As String = ""
            ''' <summary>
            ''' Base Path of Project
            ''' </summary>
            Property BasePath As String = My.Application.Info.DirectoryPath

#End Region

#Region "Parameters"
            Property SoftwareActivated As Boolean = False

            ''' <summary>
            ''' These flags and limits are plain shared properties with no validation. The Is flags
            ''' start False except IsStartUp, and the counts start at 0.
            ''' </summary>
            Property IsExpirationDays As Boolean = False
            Property IsExpirationDate As Boolean = False
            Property IsExecutions As Boolean = False
            Property IsRunTime As Boolean = False
            Property IsGlobalTime As Boolean = False
            Property IsInstances As Boolean = False
            Property IsCustom As Boolean = False
        Property IsStartUp As Boolean = True

            Property ExpirationDays As Int32 = 0
            ''' <summary>
            ''' Starts at the default Date value. _GetStatusLine measures remaining days against
            ''' this property in Dates mode, so that mode reports days from whatever it holds.
            ''' </summary>
            Property ExpirationDate As Date = New Date
        Property Executions As Int32 = 0
            Property Runtime As Int32 = 0
            Property GlobalTime As Int32 = 0
            Property Instances As Int32 = 0

            Property IsTrialAvailable As Boolean = True

            Property IsExpired As Boolean = False

        ''' <summary>
        ''' ExitApplication is 0 and ExitWindow is 1. ShowMessage returns ExitApplication from every
        ''' case that shows a dialog.
        ''' </summary>
        Enum CustomDialogResults
            ExitApplication = 0
            ExitWindow
        End Enum
        ''' <summary>
        ''' Defaults to ExitWindow (1).
        ''' </summary>
        Property CustomResults As CustomDialogResults = CustomDialogResults.ExitWindow

        Enum FormStyle
            Evaluation = 0
            Expired
            Actived
            WrongDate
        End Enum

#End Region

#Region "Settings"
            ''' <summary>
            ''' Show Alert Header Picture on History Window ( Please Set 328 * 328 )
            ''' </summary>
            Property Background As Drawing.Image = Nothing
            ''' <summary>
            ''' Default Language of Message Alert Window
            ''' </summary>
            Property Language As Languages = Languages.English
            ''' <summary>
            ''' Licenser tests for English and sends every other value to the Persian forms, while
            ''' _GetStatusLine tests for Persian instead.
            ''' </summary>
            Enum Languages
                English
                Persian
            End Enum
            ''' <summary>
            ''' Country Object Automatic Function
            ''' </summary>
            Property DefaultCountry As String = ""
#End Region

#Region "Functions"
#Region "Days"
    ''' <summary>
    ''' Remaining days are the licence's allowed days minus the days it has run, with no floor. For
    ''' example, 30 allowed and 12 used gives 18, while 30 allowed and 35 used gives -5.
    ''' </summary>
    Public Function _GetRemaingDays() As Integer
        Dim _days = LicenseStorage.LicenseFile.Current().ExpirationDays
        Dim _usage = LicenseStorage.LicenseFile.Current().GetRunningDays()
        Dim _remain = _days - _usage
            Return _remain
    End Function
#End Region
#Region "Executions"
    ''' <summary>
    ''' The same subtraction is done for runs: 10 allowed and 3 recorded leaves 7. The result can
    ''' also go below zero.
    ''' </summary>
    Public Function _GetRemaingExecution() As Integer
        Dim _execution = LicenseStorage.LicenseFile.Current().Executions
        Dim _usage = LicenseStorage.LicenseFile.Current().GetExecutions()
        Dim _remain = _execution - _usage
            Return _remain
    End Function
#End Region
#Region "Status"
    ''' <summary>
    ''' The trial alerts' status line for the loaded licence, in English or Persian: in the trial, what is
    ''' left of what the lock mode counts; in the other states, the state.
    ''' </summary>
    Public Function _GetStatusLine(_language As Languages) As String
        ' fa is True only for Persian, so English text is the fallback for any other language
        ' value.
        Dim fa = _language = Languages.Persian
        ' Dates mode counts calendar days from today to the module's ExpirationDate and ignores
        ' the time of day, so an expiry 5 days ahead gives 5 and yesterday gives -1. Other modes
        ' use allowed days minus days run. The value is computed before the state is checked, even
        ' when it goes unused.
        Dim _days = If(LicenseStorage.LicenseFile.LockMode = LockModes.Dates, (ExpirationDate.Date - Now.Date).Days, _GetRemaingDays())
        ' Activated, expired and wrong-clock states return fixed text. Any other state, including
        ' trial, falls through to the lock-mode counts below.
        Select Case LicenseStorage.LicenseFile.Current().GetState()
            Case LicenseStates.CpuLicenseState.CpuActivated : Return If(fa, "نرم‌افزار فعال است.", "The software is activated.")
            Case LicenseStates.CpuLicenseState.CpuExpired : Return If(fa, "دوره آزمایشی به پایان رسیده است.", "The trial has expired.")
            Case LicenseStates.CpuLicenseState.CpuWrongClock : Return If(fa, "ساعت رایانه از زمان آخرین اجرا عقب‌تر است.", "This computer's clock is behind the last run.")
        End Select
        ' The mode is read from the licence store, where Licenser.LockMode places it.
        Select Case LicenseStorage.LicenseFile.LockMode
            Case LockModes.Executions : Return String.Format(If(fa, "آزمایشی: {0} اجرا باقی است.", "Trial: {0} runs left."), _GetRemaingExecution())
            ' DaysExe reports both counts. With 20 days and 4 runs left, the English text reads
            ' "Trial: 20 days and 4 runs left."
            Case LockModes.DaysExe : Return String.Format(If(fa, "آزمایشی: {0} روز و {1} اجرا باقی است.", "Trial: {0} days and {1} runs left."), _days, _GetRemaingExecution())
        End Select
        ' Custom, Days, Dates and TotalTime all end here and report only _days.
        Return String.Format(If(fa, "آزمایشی: {0} روز باقی است.", "Trial: {0} days left."), _days)
    End Function
#End Region
#End Region
    End Module

''' <summary>
''' Runs a CommonDialog on a separate thread and blocks the caller until the dialog closes, then
''' returns its result.
''' </summary>
Public Class Invoker
    ''' <summary>
    ''' A public field, so the dialog can be replaced before Invoke starts the thread.
    ''' </summary>
    Public InvokeDialog As CommonDialog
    Private _dialogthread As Threading.Thread
    ''' <summary>
    ''' Holds None until the dialog returns. The worker thread writes it, and Invoke reads it only
    ''' after Join, so the read sees the final value.
    ''' </summary>
    Private _dialogresult As DialogResult

    Public Sub New(ByVal dialog As CommonDialog)
        InvokeDialog = dialog

        ' The thread is created here but started in Invoke. Apartment state must be set before
        ' Start, and common dialogs need a single-threaded apartment to show.
        _dialogthread = New Threading.Thread(AddressOf InvokeMethod)
        _dialogthread.SetApartmentState(Threading.ApartmentState.STA)
        _dialogresult = DialogResult.None
    End Sub

    Public Function Invoke() As DialogResult
        ' Start followed by Join blocks the calling thread until the dialog closes. A Thread
        ' cannot be started twice, so each Invoker serves one Invoke, and a second call throws.
        _dialogthread.Start()
        _dialogthread.Join()
        Return _dialogresult
    End Function

    Private Sub InvokeMethod()
        ' The dialog is shown without an owner window, on the worker thread.
        _dialogresult = InvokeDialog.ShowDialog()
    End Sub
    End Class
