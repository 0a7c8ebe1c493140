''' <summary>
''' Console start of the terminal stand-in: Terminal.exe [port] [password]. It listens on
''' 127.0.0.1; the line "punch UserId" sends a punch, "quit" stops it.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 5005)
        Dim terminal As New TerminalStandIn(If(args.Length > 1, args(1), ""))
        port = terminal.Start(port)
        Console.WriteLine("Terminal stand-in listening on 127.0.0.1:" & port)
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing AndAlso line.Trim() <> "quit"
            Dim parts() As String = line.Trim().Split(" "c)
            If parts.Length = 2 AndAlso parts(0) = "punch" Then
                terminal.Punch(parts(1))
                Console.WriteLine("Punch sent for " & parts(1))
            ElseIf line.Trim().Length > 0 Then
                Console.WriteLine("Commands: punch <UserId>, quit")
            End If
            line = Console.ReadLine()
        End While
        If line Is Nothing Then
            ' Standard input closed (started in the background): keep serving.
            Thread.Sleep(Timeout.Infinite)
        End If
        terminal.Stop()
    End Sub
End Module
