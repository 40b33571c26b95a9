Module Program

    ''' <summary>
    ''' example message | update | licence [show|info|about|offers|deactivate|reactivate CODE].
    ''' Each part runs in its own method, so a run without arguments (as the update's setup) loads no library.
    ''' </summary>
    Function Main(args As String()) As Integer
        Application.EnableVisualStyles()
        Select Case If(args.Length > 0, args(0), "")
            Case "message"
                ShowMessage()
            Case "update"
                ShowUpdate()
            Case Else
                Console.WriteLine("usage: example message|update")
                Return 1
        End Select
        Return 0
    End Function

    Sub ShowMessage()
        Dim msg As New TelvaLin.Message.Message With {
            .Title = "Example",
            .Text = "Save the changes before closing?",
            .Buttons = MessageBoxButtons.YesNoCancel}
        Console.WriteLine("DialogResult: " & msg.Show().ToString())
    End Sub

    Sub ShowUpdate()
        ' README's server serves this program's folder; its Example.exe stands for the setup.
        Const server = "http://127.0.0.1:8765/"
        Dim frm As New TelvaLin.Updater.frmUpdate
        For Each version In {"1.1", "1.2"}
            frm.UpdateList.Add(New TelvaLin.Updater.Update With {
                .Version = version,
                .FileName = "TelvaLinSetup-" & version & ".exe",
                .Link = server & "Example.exe",
                .Changes = "Version " & version & ":" & vbCrLf & "- fixes and improvements of " & version})
        Next
        AddHandler frm.ExitAppliation, Sub()
                                           Console.WriteLine("ExitAppliation: the host exits so the update can install")
                                           frm.Close()
                                       End Sub
        Console.WriteLine("DialogResult: " & frm.ShowDialog().ToString())
    End Sub
End Module
