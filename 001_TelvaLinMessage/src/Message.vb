' A component that can be placed at design time and holds the settings for a message dialog:
' title, text, buttons, font, parent and screen placement. The properties only store values. Show
' copies them onto a new frmMessage, runs it modally, disposes it and returns the button result.
' Localizable and serialization attributes let the designer save the title, text and font per
' culture.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

<Localizable(True)> _
<System.Drawing.ToolboxBitmap(GetType(Message), "Message.bmp")> _
Public Class Message
    Inherits Component

#Region "Khai báo các biến"

    Private _Title As String = ""
    Private _Text As String = ""
    ''' <summary>
    ''' Declared without a type, so it is an Object. Show reads its Icon by late binding and assigns
    ''' it to the dialog's Owner, so any value set here must support both.
    ''' </summary>
    Private _ParentForm = Nothing
    Private _Buttons As MessageBoxButtons = MessageBoxButtons.OK
    ''' <summary>
    ''' One Font instance is created per component and handed to every dialog it shows. The
    ''' component never disposes it.
    ''' </summary>
    Private _Font As System.Drawing.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Private _WinLocation As FormStartPosition = FormStartPosition.CenterScreen
    ''' <summary>
    ''' Read only when _WinLocation is Manual; otherwise it is ignored.
    ''' </summary>
    Private _FormLoc As System.Drawing.Point = New System.Drawing.Point(0, 0)

#End Region

    ''' <summary>
    ''' Resets the same values the field initializers already set. Font, WinLocation and FormLoc
    ''' keep their initializer defaults.
    ''' </summary>
    Public Sub New()
        Me._Title = ""
        Me._Text = ""
        Me._ParentForm = Nothing
        Me._Buttons = MessageBoxButtons.OK
    End Sub

#Region "Các thuộc tính"

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    <Localizable(True)> _
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            Me._Title = value
        End Set
    End Property


    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
        <Localizable(True)> _
        <Editor(GetType(MultilineStringEditor), GetType(UITypeEditor))> _
    Public Property Text() As String
        Get
            Return Me._Text
        End Get
        Set(ByVal value As String)
            Me._Text = value
        End Set
    End Property

    ''' <summary>
    ''' Untyped, so it accepts any object; a wrong type fails only when Show runs.
    ''' </summary>
    Public Property ParentForm()
        Get
            Return Me._ParentForm
        End Get
        Set(ByVal value)
            Me._ParentForm = value
        End Set
    End Property

    Public Property Buttons() As MessageBoxButtons
        Get
            Return Me._Buttons
        End Get
        Set(ByVal value As MessageBoxButtons)
            Me._Buttons = value
        End Set
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    <Localizable(True)> _
Public Property Font() As System.Drawing.Font
        Get
            Return Me._Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._Font = value
        End Set
    End Property

#End Region

    Public Property WinLocation() As FormStartPosition
        Get
            Return Me._WinLocation
        End Get
        Set(ByVal value As FormStartPosition)
            Me._WinLocation = value
        End Set
    End Property


    ''' <summary>
    ''' For example, with WinLocation set to Manual and FormLocation set to (100, 50), Show passes
    ''' (100, 50) to the dialog's WinLoc.
    ''' </summary>
    Public Property FormLocation() As Point
        Get
            Return Me._FormLoc
        End Get
        Set(ByVal value As Point)
            Me._FormLoc = value
        End Set
    End Property

#Region "Hàm"

    ''' <summary>
    ''' Each call builds a fresh dialog, disposed of once it closes, so property changes made between
    ''' calls take effect on the next Show.
    ''' </summary>
    Public Function Show() As DialogResult
        Dim frm As New frmMessage
        ' With no parent, the dialog takes the resource icon and gets no owner.
        If (Me._ParentForm Is Nothing) Then
            frm.Icon = My.Resources.Icon
        Else
            frm.Icon = Me._ParentForm.Icon
            frm.Owner = Me._ParentForm
        End If
        ' Only Manual forwards the stored point. Every other start position is passed through as
        ' is.
        If Me._WinLocation = FormStartPosition.Manual Then
            frm.StartPosition = FormStartPosition.Manual
            frm.WinLoc = Me._FormLoc
        Else
            frm.StartPosition = Me._WinLocation
        End If
        frm.Buttons = Me._Buttons
        frm.DialogFont = Me._Font
        frm.Text = Me._Title
        frm.Message = _Text
        ' Blocks until the dialog closes. The result is kept before Dispose so the dialog can be
        ' released.
        Dim result As DialogResult = frm.ShowDialog
        frm.Dispose()
        Return result
    End Function

    ''' <summary>
    ''' Builds the dialog exactly as the parameterless Show does, except that the given owner window
    ''' is passed to ShowDialog.
    ''' </summary>
    Public Function Show(ByVal owner As IWin32Window) As DialogResult
        Dim frm As New frmMessage
        If (Me._ParentForm Is Nothing) Then
            frm.Icon = My.Resources.Icon
        Else
            frm.Icon = Me._ParentForm.Icon
            frm.Owner = Me._ParentForm
        End If
        If Me._WinLocation = FormStartPosition.Manual Then
            frm.StartPosition = FormStartPosition.Manual
            frm.WinLoc = Me._FormLoc
        Else
            frm.StartPosition = Me._WinLocation
        End If
        frm.Buttons = Me._Buttons
        frm.DialogFont = Me._Font
        frm.Text = Me._Title
        frm.Message = _Text
        Dim result As DialogResult = frm.ShowDialog(owner)
        frm.Dispose()
        Return result
    End Function

#End Region

End Class
