Imports System.IO
Imports System.Net

Public Class frmUpdate
#Region "Private Members"
    ''' <summary>
    ''' Starts empty and is expected to be replaced through UpdateList before the form loads, since
    ''' Load binds the list box to whatever list is set then.
    ''' </summary>
    Private _List As New List(Of Update) With {.Capacity = 0}
    ''' <summary>
    ''' Expected SHA-256 of the selected entry, captured when Download is clicked and compared once
    ''' the download finishes.
    ''' </summary>
    Private _Hash As String = ""
#End Region

#Region "Public Properties"
    Public Property UpdateList() As List(Of Update)
        Get
            Return _List
        End Get
        Set(ByVal value As List(Of Update))
            _List = value
        End Set
    End Property
#End Region

#Region "Events"
    ''' <summary>
    ''' Raised only after a downloaded file passes the hash check and has been started, so the host
    ''' can close.
    ''' </summary>
    Public Event ExitAppliation()
#End Region

#Region "Methods"
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()


    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If (lstUpdates.SelectedIndex >= 0) Then
            Dim tempFolder As String = Path.GetFullPath(My.Computer.FileSystem.SpecialDirectories.Temp)
            Dim targetPath As String = Path.GetFullPath(Path.Combine(tempFolder, UpdateList.Item(lstUpdates.SelectedIndex).FileName))
            ' Rejects file names that resolve outside the temp folder; for example, "..\setup.exe"
            ' resolves to the temp folder's parent, so the click does nothing.
            If Not targetPath.StartsWith(tempFolder.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                Return
            End If
            ' Relies on list box positions matching UpdateList positions, which holds because the
            ' list box is bound directly to that list.
            fdlDownloader.URL = UpdateList.Item(lstUpdates.SelectedIndex).Link
            fdlDownloader.Path = targetPath
            _Hash = UpdateList.Item(lstUpdates.SelectedIndex).Hash
            If (CheckForInternetConnection) Then
                fdlDownloader.StartDownload()
            Else
                msgConnection.Show(Me)
            End If
        End If
    End Sub

    Private Sub lstUpdates_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstUpdates.SelectedIndexChanged
        If (lstUpdates.SelectedIndex >= 0) Then txtLog.Text = UpdateList.Item(lstUpdates.SelectedIndex).Changes
    End Sub

    Private Sub fdlDownloader_ProgressChanged(_Progress As Integer) Handles fdlDownloader.ProgressChanged
        ProgressBarControl1.EditValue = _Progress
    End Sub

    Private Sub fdlDownloader_DownloadStarted() Handles fdlDownloader.DownloadStarted
        ' Disabled for the length of a download so a second click cannot restart it;
        ' DownloadFinished turns it back on.
        btnDownload.Enabled = False
    End Sub

    Private Sub fdlDownloader_DownloadFinished() Handles fdlDownloader.DownloadFinished
        btnDownload.Enabled = True
        ' Only the file that the update list names by its SHA-256 is started.
        Dim hash As String
        Using sha = System.Security.Cryptography.SHA256.Create(), stream = File.OpenRead(fdlDownloader.Path)
            ' BitConverter yields dash-separated hex pairs such as "AB-CD", so removing the dashes
            ' gives "ABCD" to compare, ignoring case, with the listed hash.
            hash = BitConverter.ToString(sha.ComputeHash(stream)).Replace("-", "")
        End Using
        If Not String.Equals(hash, _Hash, StringComparison.OrdinalIgnoreCase) Then
            ' A mismatching file is deleted before anything can run it.
            File.Delete(fdlDownloader.Path)
            msgMismatch.Show(Me)
            Return
        End If
        Process.Start(fdlDownloader.Path)
        RaiseEvent ExitAppliation()
    End Sub

    Private Sub frmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lstUpdates.DisplayMember = "Version"
        lstUpdates.ValueMember = "Version"
        ' Set after the member names so each item shows its Version.
        lstUpdates.DataSource = UpdateList
    End Sub

    Private Sub lstUpdates_Click(sender As Object, e As EventArgs) Handles lstUpdates.Click
        Try
            ' Clicking the already selected item raises no SelectedIndexChanged, so the handler is
            ' called directly to refresh the change log; any exception is ignored.
            lstUpdates_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Function CheckForInternetConnection() As Boolean
        Try
            Using webClient = New WebClient()

                ' Only opening the stream matters; any exception while opening it makes the
                ' function return False.
                Using stream = webClient.OpenRead(My.Settings.ConnectionCheckAddress)

                    Return True

                End Using

            End Using

        Catch

            Return False

        End Try

    End Function

#End Region

End Class
