' Stand-in for the DPD Cloud web service: serves the REST and SOAP calls of EvdeVik on the
' address given as the first argument, http://127.0.0.1:5080/ by default, until it is ended.
Module Program
    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://127.0.0.1:5080/")
        Using server As New CloudServer(New CloudService(AppContext.BaseDirectory), prefix)
            Console.WriteLine("DPD Cloud stand-in listening on " & prefix)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module
