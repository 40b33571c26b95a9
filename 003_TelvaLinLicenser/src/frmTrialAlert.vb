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

End Class
