Imports Xunit

Public Class MessageTests

    ''' <summary>
    ''' Shows msg on the UI thread, with or without an owner, and hands the frmMessage to inspect.
    ''' It returns the DialogResult of the button that was clicked.
    ''' </summary>
    Private Shared Function ShowAndInspect(msg As TelvaLin.Message.Message, inspect As Action(Of frmMessage), Optional owner As IWin32Window = Nothing) As DialogResult
        Return UiThread.ShowAndInspect(Of frmMessage, DialogResult)(Function() If(owner Is Nothing, msg.Show(), msg.Show(owner)), inspect)
    End Function

    ''' <summary>
    ''' Returns the captions of the visible buttons, sorted alphabetically so the checks do not
    ''' depend on layout order. For example, YesNo gives {"No", "Yes"}.
    ''' </summary>
    Private Shared Function Visible(frm As frmMessage) As String()
        Return frm.LayoutControl1.Controls.OfType(Of Button)().Where(Function(b) b.Visible).Select(Function(b) b.Text).OrderBy(Function(t) t).ToArray()
    End Function

    ''' <summary>
    ''' Icons are compared through their saved bytes, because two loaded Icon objects are different
    ''' instances.
    ''' </summary>
    Private Shared Function IconBytes(icon As Icon) As Byte()
        Using stream As New IO.MemoryStream
            icon.Save(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub Show_OpensTheDialogAsSetUp_AndReturnsTheClickedButton()
        Dim font As New Font("Tahoma", 12.0!)
        Dim msg As New TelvaLin.Message.Message With {.Title = "Caption", .Text = "Body", .Buttons = MessageBoxButtons.YesNo, .Font = font}
        Dim result = ShowAndInspect(msg, Sub(frm)
                                             Assert.Equal("Caption", frm.Text)
                                             Assert.Equal("Body", frm.lblMessage.Text)
                                             ' The assertion checks for the same instance: the
                                             ' label must use the exact font object that was
                                             ' given.
                                             Assert.Same(font, frm.lblMessage.Font)
                                             ' Without a ParentForm, the dialog's icon must equal
                                             ' the "Icon" resource of the message assembly.
                                             Assert.Equal(IconBytes(New Resources.ResourceManager("TelvaLin.Message.Resources", GetType(frmMessage).Assembly).GetObject("Icon")), IconBytes(frm.Icon))
                                             Assert.Equal({"No", "Yes"}, Visible(frm))
                                             frm.btnYes.PerformClick()
                                         End Sub)
        Assert.Equal(DialogResult.Yes, result)
    End Sub

    <Fact>
    Public Sub ShowOwner_TakesTheParentFormsIconAndOwner()
        ' The parent is made and shown on the UI thread, which then owns its window.
        Dim parent As Form = Nothing
        UiThread.Run(Sub()
                         parent = New Form With {.Icon = SystemIcons.Warning}
                         parent.Show()
                     End Sub)
        Dim msg As New TelvaLin.Message.Message With {.ParentForm = parent}
        Dim result = ShowAndInspect(msg, Sub(frm)
                                             ' With a ParentForm and an owner, the dialog must
                                             ' take the parent's own Icon instance and make the
                                             ' parent its Owner.
                                             Assert.Same(parent.Icon, frm.Icon)
                                             Assert.Same(parent, frm.Owner)
                                             frm.btnOK.PerformClick()
                                         End Sub, parent)
        ' The parent is disposed on the same thread that created it.
        UiThread.Run(AddressOf parent.Dispose)
        Assert.Equal(DialogResult.OK, result)
    End Sub

    ''' <summary>
    ''' The expected captions are joined in the same alphabetical order that Visible returns.
    ''' </summary>
    <Theory>
    <InlineData(MessageBoxButtons.OK, "OK")>
    <InlineData(MessageBoxButtons.OKCancel, "Cancel,OK")>
    <InlineData(MessageBoxButtons.YesNo, "No,Yes")>
    <InlineData(MessageBoxButtons.YesNoCancel, "Cancel,No,Yes")>
    <InlineData(MessageBoxButtons.RetryCancel, "Cancel,Retry")>
    <InlineData(MessageBoxButtons.AbortRetryIgnore, "Abort,Ignore,Retry")>
    Public Sub EachButtonSet_ShowsExactlyItsOwnButtons(buttons As MessageBoxButtons, expected As String)
        Dim shown As String = Nothing
        ShowAndInspect(New TelvaLin.Message.Message With {.Buttons = buttons}, Sub(frm)
                                                                  shown = String.Join(",", Visible(frm))
                                                              End Sub)
        Assert.Equal(expected, shown)
    End Sub

    <Theory>
    <InlineData(MessageBoxButtons.OK, "OK", DialogResult.OK)>
    <InlineData(MessageBoxButtons.OKCancel, "Cancel", DialogResult.Cancel)>
    <InlineData(MessageBoxButtons.YesNo, "No", DialogResult.No)>
    <InlineData(MessageBoxButtons.RetryCancel, "Retry", DialogResult.Retry)>
    <InlineData(MessageBoxButtons.AbortRetryIgnore, "Abort", DialogResult.Abort)>
    <InlineData(MessageBoxButtons.AbortRetryIgnore, "Ignore", DialogResult.Ignore)>
    Public Sub EachButton_ClosesWithItsOwnResult(buttons As MessageBoxButtons, button As String, expected As DialogResult)
        Dim msg As New TelvaLin.Message.Message With {.Buttons = buttons}
        ' Buttons are found by name, which is "btn" followed by the caption, for example
        ' "btnRetry" or "btnOK".
        Dim result = ShowAndInspect(msg, Sub(frm) DirectCast(frm.LayoutControl1.Controls("btn" & button), Button).PerformClick())
        Assert.Equal(expected, result)
    End Sub

    <Fact>
    Public Sub ManualPlacement_PutsTheDialogAtFormLocation()
        Dim where As Point
        ' With manual placement, FormLocation must become the window's Location unchanged.
        Dim msg As New TelvaLin.Message.Message With {.WinLocation = FormStartPosition.Manual, .FormLocation = New Point(40, 60)}
        ShowAndInspect(msg, Sub(frm)
                                where = frm.Location
                            End Sub)
        Assert.Equal(New Point(40, 60), where)
    End Sub

    <Fact>
    Public Sub RightToLeft_LoadsTheMirroredLayout()
        ' Both forms are built, shown and disposed inside one Run, because their controls belong
        ' to the UI thread.
        UiThread.Run(Sub()
                         Using ltr As New frmMessage, rtl As New frmMessage With {.RightToLeft = RightToLeft.Yes}
                             ltr.Show()
                             rtl.Show()
                             Dim order = Function(frm As frmMessage) frm.LayoutControl1.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).Select(Function(b) b.Name).ToArray()
                             ' In the left-to-right layout the buttons sit in this order by their
                             ' Left edge. The mirrored layout must be the exact reverse.
                             Assert.Equal({"btnAbort", "btnRetry", "btnIgnore", "btnYes", "btnNo", "btnOK", "btnCancel"}, order(ltr))
                             Assert.Equal(order(ltr).Reverse(), order(rtl))
                         End Using
                     End Sub)
    End Sub
End Class
