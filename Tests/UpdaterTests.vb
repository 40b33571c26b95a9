Imports System.IO
Imports TelvaLin.Updater
Imports Xunit

Public Class UpdaterTests

    ''' <summary>
    ''' The form is created on the UI thread. Each file name adds one entry: its version is "v-"
    ''' plus the name, its link is the base address plus the name, and its changes text mentions the
    ''' name.
    ''' </summary>
    Private Shared Function NewDialog(link As String, ParamArray fileNames As String()) As frmUpdate
        Dim frm As frmUpdate = Nothing
        UiThread.Run(Sub() frm = New frmUpdate)
        For Each name In fileNames
            frm.UpdateList.Add(New Update With {.Version = "v-" & name, .FileName = name, .Link = link & name, .Changes = "changes of " & name})
        Next
        Return frm
    End Function

    <Fact>
    Public Sub Dialog_ListsTheVersions_AndShowsTheSelectedOnesChanges()
        ' Nothing is downloaded in this test, so the link needs no server behind it.
        Dim frm = NewDialog("http://127.0.0.1/", "a.txt", "b.txt")
        Dim shown As New List(Of String)
        UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog,
            Sub(f)
                ' Each entry is listed under its Version. Selecting the second entry must show its
                ' Changes in the log box.
                shown.AddRange(f.lstUpdates.Items.Cast(Of Update)().Select(Function(u) f.lstUpdates.GetItemText(u)))
                f.lstUpdates.SelectedIndex = 1
                shown.Add(f.txtLog.Text)
            End Sub)
        Assert.Equal({"v-a.txt", "v-b.txt", "changes of b.txt"}, shown)
    End Sub

    <Fact>
    Public Sub Download_FetchesIntoTheTempFolder_OpensIt_AndRaisesExitAppliation()
        ' The name is unique, so the file downloaded into the temporary folder can be found
        ' afterwards and removed.
        Dim name = "telvalin-update-" & Guid.NewGuid().ToString("N") & ".exe"
        Dim target = Path.Combine(Path.GetTempPath(), name)
        ' Mono's Process.Start runs a managed binary itself, so the served update is one.
        Dim setup = File.ReadAllBytes(GetType(Update).Assembly.Location)
        Using server As New LocalServer(setup)
            ' The connection check is pointed at the local server, so the check succeeds.
            TelvaLin.Updater.My.MySettings.Default("ConnectionCheckAddress") = server.Address
            ' The second entry carries the unique name, so the download lands at target.
            Dim frm = NewDialog(server.Address, "other.txt", name)
            ' The hash is the lowercase hex SHA-256 of the served bytes, so the downloaded file
            ' matches it.
            frm.UpdateList(1).Hash = BitConverter.ToString(Security.Cryptography.SHA256.Create().ComputeHash(setup)).Replace("-", "").ToLowerInvariant()
            Dim exited = False, disabledWhileRunning = False, progress = 0
            ' Records whether the Download button is disabled once the download has started.
            AddHandler frm.fdlDownloader.DownloadStarted, Sub() disabledWhileRunning = Not frm.btnDownload.Enabled
            ' Progress is read before the form closes. Closing the form ends ShowDialog.
            AddHandler frm.ExitAppliation, Sub()
                                               exited = True
                                               progress = CInt(frm.ProgressBarControl1.EditValue)
                                               frm.Close()
                                           End Sub
            UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog,
                Sub(f)
                    f.lstUpdates.SelectedIndex = 1
                    f.btnDownload.PerformClick()
                    ' The download runs while the dialog is still inside this callback. Messages
                    ' are pumped until ExitAppliation is raised or 20 seconds pass.
                    Dim until = DateTime.Now.AddSeconds(20)
                    While Not exited AndAlso DateTime.Now < until
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While
                End Sub)
            Assert.True(exited)
            Assert.True(disabledWhileRunning)
            Assert.Equal(100, progress)
            Assert.Equal(setup, File.ReadAllBytes(target))
        End Using
        File.Delete(target)
    End Sub

    <Fact>
    Public Sub Download_OfAFileUnlikeItsHash_DeletesIt_StartsNothing_AndShowsMsgMismatch()
        Dim name = "telvalin-update-" & Guid.NewGuid().ToString("N") & ".txt"
        ' The server sends three bytes but the hash is taken over two, so the hash check must
        ' fail.
        Using server As New LocalServer(New Byte() {1, 2, 3})
            TelvaLin.Updater.My.MySettings.Default("ConnectionCheckAddress") = server.Address
            Dim frm = NewDialog(server.Address, name)
            frm.UpdateList(0).Hash = BitConverter.ToString(Security.Cryptography.SHA256.Create().ComputeHash(New Byte() {1, 2})).Replace("-", "")
            Dim exited = False, message As String = Nothing
            AddHandler frm.ExitAppliation, Sub() exited = True
            UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog,
                Sub(f)
                    f.lstUpdates.SelectedIndex = 0
                    ' The watcher starts before the click, because the mismatch message is modal.
                    UiThread.WhenShown(Of frmMessage)(Sub(m) message = m.lblMessage.Text, New Runtime.CompilerServices.StrongBox(Of Exception))
                    f.btnDownload.PerformClick()
                    Dim until = DateTime.Now.AddSeconds(20)
                    ' Waits until the message has been seen, the exit event fires, or 20 seconds
                    ' pass.
                    While message Is Nothing AndAlso Not exited AndAlso DateTime.Now < until
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    End While
                End Sub)
            ' The message shown must be the text of the msgMismatch component.
            Assert.Equal(frm.msgMismatch.Text, message)
            Assert.False(exited)
            ' The file that failed the check must not remain in the temporary folder.
            Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), name)))
        End Using
    End Sub

    <Fact>
    Public Sub Download_OfAFileNameLeadingOutOfTheTempFolder_FetchesNothing()
        Using server As New LocalServer(New Byte() {1})
            TelvaLin.Updater.My.MySettings.Default("ConnectionCheckAddress") = server.Address
            ' This name leads out of the temporary folder. The test expects no request to reach
            ' the server and no download to be running.
            Dim frm = NewDialog(server.Address, "../escaped.txt")
            UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog,
                Sub(f)
                    f.lstUpdates.SelectedIndex = 0
                    f.btnDownload.PerformClick()
                End Sub)
            Assert.Equal(0, server.Requests)
            Assert.False(frm.fdlDownloader.IsDownloading)
        End Using
    End Sub

    <Fact>
    Public Sub Download_WithoutAConnection_ShowsMsgConnection_AndFetchesNothing()
        ' Both the connection check and the link point at a port where nothing is listening.
        TelvaLin.Updater.My.MySettings.Default("ConnectionCheckAddress") = LocalServer.ClosedAddress()
        Dim frm = NewDialog(LocalServer.ClosedAddress(), "c.txt")
        Dim message As String = Nothing
        UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog,
            Sub(f)
                f.lstUpdates.SelectedIndex = 0
                UiThread.WhenShown(Of frmMessage)(Sub(m) message = m.lblMessage.Text, New Runtime.CompilerServices.StrongBox(Of Exception))
                f.btnDownload.PerformClick()
            End Sub)
        ' The failed connection must be reported with msgConnection's text, and no download may
        ' start.
        Assert.Equal(frm.msgConnection.Text, message)
        Assert.False(frm.fdlDownloader.IsDownloading)
    End Sub

    <Fact>
    Public Sub Close_ReturnsCancel()
        Dim frm = NewDialog("http://127.0.0.1/", "a.txt", "b.txt")
        ' Closing the dialog with its close button must give Cancel.
        Dim result = UiThread.ShowAndInspect(Of frmUpdate, DialogResult)(AddressOf frm.ShowDialog, Sub(f) f.btnClose.PerformClick())
        Assert.Equal(DialogResult.Cancel, result)
    End Sub
End Class
