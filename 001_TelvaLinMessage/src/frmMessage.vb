' A message-box-style dialog that shows a text label and a chosen set of buttons, and closes with
' the DialogResult matching the button clicked. On Load it restores a DevExpress layout from an
' embedded resource picked by RightToLeft, then applies the stored Buttons choice through
' SetButtons. Set Buttons before the form loads, since its setter only records the value.
' DialogFont pushes one font to the label and every button, and WinLoc is reapplied on each resize
' when StartPosition is Manual.
Imports System.IO
Public Class frmMessage

    ''' <summary>
    ''' Starts as the form's own font at construction, so the DialogFont getter returns that until a
    ''' font is assigned.
    ''' </summary>
    Private _Font As Font = Me.Font

    ''' <summary>
    ''' Used only by the Manual branch of the SizeChanged handler; stays at (0, 0) unless WinLoc is
    ''' set.
    ''' </summary>
    Private _WinLoc As Point = New Point(0, 0)

    Private _Buttons As MessageBoxButtons = MessageBoxButtons.OK

    ''' <summary>
    ''' The parameter shadows the field of the same name. All seven items are hidden first, so only
    ''' the chosen set stays visible; for example, YesNoCancel leaves Yes, No and Cancel. A value
    ''' not listed in the Select Case leaves every button hidden.
    ''' </summary>
    Public Sub SetButtons(ByVal _Buttons As System.Windows.Forms.MessageBoxButtons)
        lciAbort.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciCancel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciIgnore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciNo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciOK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciRetry.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciYes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Select Case _Buttons
            Case MessageBoxButtons.AbortRetryIgnore
                lciAbort.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciIgnore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciRetry.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case MessageBoxButtons.OK
                lciOK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case MessageBoxButtons.OKCancel
                lciOK.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciCancel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case MessageBoxButtons.RetryCancel
                lciRetry.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciCancel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case MessageBoxButtons.YesNo
                lciNo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciYes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case MessageBoxButtons.YesNoCancel
                lciNo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciYes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciCancel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select

    End Sub

    ''' <summary>
    ''' Assigning a font copies it to the label and each of the seven buttons at once.
    ''' </summary>
    Property DialogFont As Font
        Set(ByVal value As Font)
            _Font = value

            lblMessage.Font = _Font
            btnAbort.Font = _Font
            btnCancel.Font = _Font
            btnIgnore.Font = _Font
            btnNo.Font = _Font
            btnOK.Font = _Font
            btnRetry.Font = _Font
            btnYes.Font = _Font
        End Set
        Get
            Return _Font
        End Get
    End Property

    ''' <summary>
    ''' Moves the form immediately and keeps the point so a later resize can restore it.
    ''' </summary>
    Property WinLoc As Point
        Set(ByVal value As Point)
            _WinLoc = value
            Location = value
        End Set
        Get
            Return _WinLoc
        End Get
    End Property

    ''' <summary>
    ''' Only stores the choice; the visible buttons change when Load calls SetButtons, or when
    ''' SetButtons is called directly.
    ''' </summary>
    Property Buttons As MessageBoxButtons
        Set(ByVal value As MessageBoxButtons)
            _Buttons = value
        End Set
        Get
            Return _Buttons
        End Get
    End Property

    Property Message As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Each button handler sets DialogResult before closing, so ShowDialog returns that value to
    ''' the caller.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnIgnore_Click(sender As Object, e As EventArgs) Handles btnIgnore.Click
        DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.Close()
    End Sub

    Private Sub btnRetry_Click(sender As Object, e As EventArgs) Handles btnRetry.Click
        DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub btnAbort_Click(sender As Object, e As EventArgs) Handles btnAbort.Click
        DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    ''' <summary>
    ''' The layout is restored first and SetButtons runs afterwards, so the button visibility it
    ''' sets is the last one applied.
    ''' </summary>
    Private Sub frmMessage_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Me.RightToLeft = RightToLeft.Yes Then
            Dim stream As New MemoryStream(My.Resources.RTL)
            LayoutControl1.RestoreLayoutFromStream(stream)
        Else
            Dim stream As New MemoryStream(My.Resources.LTR)
            LayoutControl1.RestoreLayoutFromStream(stream)
        End If
        SetButtons(_Buttons)
    End Sub

    ''' <summary>
    ''' Re-centres on each size change so the dialog stays centred as content resizes it; with
    ''' Manual it snaps back to WinLoc, and other start positions are left alone.
    ''' </summary>
    Private Sub frmMessage_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.StartPosition = FormStartPosition.CenterParent Then
            Me.CenterToParent()
        ElseIf Me.StartPosition = FormStartPosition.CenterScreen Then
            Me.CenterToScreen()
        ElseIf Me.StartPosition = FormStartPosition.Manual Then
            Me.Location = _WinLoc
        End If
    End Sub
End Class
