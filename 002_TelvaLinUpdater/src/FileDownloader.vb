Imports System.ComponentModel
Imports System.Net

Namespace Global.TelvaLin.Tools

    ''' <summary>
    ''' Downloads URL to Path off the calling thread. The events are raised on the thread that called
    ''' StartDownload when it has a synchronization context (a form's UI thread), else on a pool thread.
    ''' A download that fails leaves no file and raises no DownloadFinished.
    ''' </summary>
    Public Class FileDownloader
        Inherits Component

        Public Property URL As String = ""
        Public Property Path As String = ""
        Public Property IsDownloading As Boolean = False

        Public Event ProgressChanged(_Progress As Integer)
        Public Event DownloadStarted()
        Public Event DownloadFinished()

        Public Sub StartDownload()
            Dim client As New WebClient
            AddHandler client.DownloadProgressChanged, Sub(s, e) RaiseEvent ProgressChanged(e.ProgressPercentage)
            AddHandler client.DownloadFileCompleted, Sub(s As Object, e As AsyncCompletedEventArgs)
                                                         client.Dispose()
                                                         Dim ok = e.Error Is Nothing AndAlso Not e.Cancelled
                                                         ' A failed download's file is gone before IsDownloading clears.
                                                         If Not ok AndAlso IO.File.Exists(Path) Then IO.File.Delete(Path)
                                                         IsDownloading = False
                                                         If ok Then
                                                             RaiseEvent ProgressChanged(100)
                                                             RaiseEvent DownloadFinished()
                                                         End If
                                                     End Sub
            IsDownloading = True
            RaiseEvent DownloadStarted()
            client.DownloadFileAsync(New Uri(URL), Path)
        End Sub
    End Class
End Namespace
