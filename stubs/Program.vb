''' <summary>
''' Starts every stand-in web service on the port given as the argument (8080 when none is given)
''' and serves until stopped.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim iPort As Integer = If(args.Length > 0, CInt(args(0)), 8080)
        Dim objHost As cSoapHost = cSoapHost.StartAll(iPort)

        Console.WriteLine("Stand-ins at http://127.0.0.1:" & objHost.Port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
