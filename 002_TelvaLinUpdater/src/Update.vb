''' <summary>
''' One update offered by frmUpdate: the list shows Version, the log shows Changes, and Download
''' fetches Link into the temp folder under FileName and starts it only when its SHA-256 (hex) is Hash.
''' </summary>
Public Class Update
    Public Property Version As String = ""
    Public Property FileName As String = ""
    Public Property Link As String = ""
    Public Property Changes As String = ""
    Public Property Hash As String = ""
End Class
