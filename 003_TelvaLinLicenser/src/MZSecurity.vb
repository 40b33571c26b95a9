Imports System.Text
Imports DevExpress.XtraEditors
Imports TelvaLin.License.Web_Service

''' <summary>The trial alerts' requests to the licence server, with this machine's identity, and their activation.</summary>
Public Class MZSecurity

    ''' <summary>The request: its kind, the software, this machine, then the form's fields, a Name=value line each.</summary>
    Public Function CreateRequest(kind As String, ParamArray fields() As String) As String
        Return String.Join(vbCrLf, {"Request=" & kind, "Software=" & SoftwareName, "Version=" & SoftwareVersion, "Machine=" & CpuLicensing.SecureCpuLicense.MachineId()}.Concat(fields))
    End Function

    ''' <summary>The licence server's answer to request; a CommunicationException when it cannot be reached.</summary>
    Public Function SendRequest(request As String) As String
        Dim client As New TransformServiceClient()
        Try
            Return Encoding.UTF8.GetString(client.Transform(Encoding.UTF8.GetBytes(request)))
        Finally
            client.Abort()
        End Try
    End Function

    ''' <summary>Activates with licence when it verifies for this machine, and raises the activation through frmMain.</summary>
    Public Function Activate(licence As String) As Boolean
        If Not LicenseStorage.LicenseFile.Current().Activate(licence) Then Return False
        My.Forms.frmMain.NotifyActivated()
        Return True
    End Function

    ''' <summary>Whether a form may be sent: a serial number where one is needed, the names, an email and the agreement; shows the matching message when not.</summary>
    Public Function IsComplete(owner As IWin32Window, serialNeeded As Boolean, serial As String, first As String, last As String, email As String, agreed As Boolean,
                               msgInvalidSerial As Message.Message, msgInvalid As Message.Message) As Boolean
        If serialNeeded AndAlso serial.Trim() = "" Then
            msgInvalidSerial.Show(owner)
            Return False
        End If
        If first.Trim() = "" OrElse last.Trim() = "" OrElse Not email.Contains("@") OrElse Not agreed Then
            msgInvalid.Show(owner)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends request with progress moving while it waits, then shows the error when the server cannot be
    ''' reached, msgActivated for an activation that verifies, or else the server's answer in msgSent.
    ''' </summary>
    Public Sub SendOnline(owner As IWin32Window, request As String, progress As ProgressBarControl, activation As Boolean,
                          msgError As Message.Message, msgActivated As Message.Message, msgSent As Message.Message)
        Dim answer = Task.Run(Function() SendRequest(request))
        While Not answer.IsCompleted
            progress.EditValue = (CInt(progress.EditValue) + 5) Mod 100
            Application.DoEvents()
            Threading.Thread.Sleep(30)
        End While
        progress.EditValue = 0
        If answer.IsFaulted Then
            msgError.Show(owner)
        ElseIf activation AndAlso Activate(answer.Result) Then
            msgActivated.Show(owner)
        Else
            msgSent.Text = answer.Result
            msgSent.Show(owner)
        End If
    End Sub

    ''' <summary>Writes request to the file that the user chooses; a folder or file that cannot be written shows the access messages.</summary>
    Public Sub SaveRequest(owner As IWin32Window, request As String, msgRequestCreated As Message.Message, msgAccessDir As Message.Message, msgAccess As Message.Message)
        Dim _save As New SaveFileDialog With {.FileName = SoftwareName & " request.txt"}
        If _save.ShowDialog(owner) <> DialogResult.OK Then Return
        Try
            IO.File.WriteAllText(_save.FileName, request)
            msgRequestCreated.Show(owner)
        Catch ex As UnauthorizedAccessException
            msgAccessDir.Show(owner)
        Catch ex As IO.IOException
            msgAccess.Show(owner)
        End Try
    End Sub
End Class
