' Stand-in for the WsLiquidacionGm SOAP service: starts its server on this machine and serves until stopped.
Module Programa
    
    Sub Main(ByVal args As String())
        Dim puerto As Integer = If(args.Length > 0, CInt(args(0)), 8088)
        Dim servidor As New Servidor(puerto)
        Console.WriteLine("WsLiquidacionGm stand-in listening on http://localhost:" & puerto & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
