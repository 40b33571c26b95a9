Imports System.IO
Imports TelvaLin.Tools

''' <summary>Fetches the trial alerts' adverts from the setting AdvertAddress, one downloader an advert.</summary>
Friend Module Adverts

    ''' <summary>
    ''' Downloads advert_i.png with downloaders(i) and waits for each; the images that arrived, Nothing
    ''' where none did. Runs off the UI thread.
    ''' </summary>
    Public Function Fetch(downloaders As FileDownloader()) As Image()
        Dim images(downloaders.Length - 1) As Image
        If My.Settings.AdvertAddress = "" Then Return images
        For i = 0 To downloaders.Length - 1
            Dim dl = downloaders(i)
            dl.URL = My.Settings.AdvertAddress & "advert_" & i & ".png"
            dl.Path = Path.Combine(Path.GetTempPath(), "telvalin-advert-" & Guid.NewGuid().ToString("N") & ".png")
            dl.StartDownload()
            Dim until = Now.AddSeconds(30)
            While dl.IsDownloading AndAlso Now < until
                Threading.Thread.Sleep(50)
            End While
            If Not File.Exists(dl.Path) Then Continue For
            Try
                images(i) = Image.FromStream(New MemoryStream(File.ReadAllBytes(dl.Path)))
            Catch ex As ArgumentException
                ' Not an image: the advert keeps its picture.
            End Try
            File.Delete(dl.Path)
        Next
        Return images
    End Function
End Module
