' Stand-in for the host of the SOAP web service that part 011, part 005 and the WCF clients of parts
' 007 and 012 call: a console program that starts StandInServer on http://127.0.0.1:PORT/ (PORT from
' the first argument, 0 or none for a free port; an optional second argument names another data
' file), prints its URL and serves until stopped with Ctrl+C.

Module Program

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 0)
        Dim server As StandInServer
        If args.Length > 1 Then
            server = StandInServer.Start(port, args(1))
        Else
            server = StandInServer.Start(port)
        End If
        Console.WriteLine(server.Url)

        Dim stopped As New ManualResetEvent(False)
        AddHandler Console.CancelKeyPress, Sub(sender, e)
                                               e.Cancel = True
                                               stopped.Set()
                                           End Sub
        stopped.WaitOne()
        server.Stop()
    End Sub

End Module
