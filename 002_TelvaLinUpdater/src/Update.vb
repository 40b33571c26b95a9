''' <summary>
''' One update offered by frmUpdate: the list shows Version, the log shows Changes, and Download
''' fetches Link into the temp folder under FileName.
''' </summary>
Public Class Update
    Public Property Version As String = ""
    Public Property FileName As String = ""
    Public Property Link As String = ""
    Public Property Changes As String = ""
End Class
