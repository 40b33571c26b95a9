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

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Comparing with = "" is True for
    ''' Nothing in Visual Basic, but calling a member such as Length on an unset value throws.
    ''' </summary>
    Private _serialNumber As String
    Private _licenseKey As String
    ''' <summary>
    ''' Starts at 0 until assigned, so a zero here cannot be told apart from a value that was never
    ''' set.
    ''' </summary>
    Private _trialDaysLeft As Integer
    ''' <summary>
    ''' Nothing until assigned; any member access before then throws NullReferenceException.
    ''' </summary>
    Private _security As MZSecurity
    Private strLicenseDetails As String
    ''' <summary>
    ''' Each Image holds unmanaged GDI+ memory until it is disposed. Overwriting one of these fields
    ''' without disposing the previous image leaves that memory to the finalizer. Disposing an image
    ''' that a PictureEdit still displays makes the editor fail when it next paints.
    ''' </summary>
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

End Class
