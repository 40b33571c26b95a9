Module Program

    ''' <summary>example message | update | licence [show|info|about|offers|deactivate|reactivate CODE]</summary>
    Function Main(args As String()) As Integer
        Application.EnableVisualStyles()
        Select Case If(args.Length > 0, args(0), "")
            Case "message"
                Dim msg As New TelvaLin.Message.Message With {
                    .Title = "Example",
                    .Text = "Save the changes before closing?",
                    .Buttons = MessageBoxButtons.YesNoCancel}
                Console.WriteLine("DialogResult: " & msg.Show().ToString())
            Case Else
                Console.WriteLine("usage: example message")
                Return 1
        End Select
        Return 0
    End Function
End Module
