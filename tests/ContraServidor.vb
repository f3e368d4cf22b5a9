''' <summary>
''' Each test gets its own stand-in server, with fresh seed data, on a free loopback port, and a
''' proxy pointed at it with credentials set.
''' </summary>
Public MustInherit Class ContraServidor
    Implements IDisposable
    
    Protected ReadOnly proxy As New WsLiquidacionGm()
    
    Private ReadOnly servidor As Servidor
    
    Protected Sub New()
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        servidor = New Servidor(puerto)
        proxy.Url = "http://localhost:" & puerto & "/WsLiquidacionGm.asmx"
        proxy.credencialesValue = New credenciales With {.usuario = "agente", .clave = "secreta"}
    End Sub
    
    ''' <summary>
    ''' A request for the holder of policy 01-1001, or for one of the holder's relatives.
    ''' </summary>
    Protected Function NuevaSolicitud(ByVal listado As String, Optional ByVal pariente As String = "") As clsolicitud
        Return proxy.Ingresar_Solicitudes("01", "1001", "1", pariente, "E11", "101", "Clinica Central", "99887766", "carlos@correo.hn", listado)(0)
    End Function
    
    Protected Function NuevoReclamo(ByVal monto As String) As clReclamos
        Return proxy.creaReclamo("01", "1001", "1", "", "E11", monto, "F-100", "MET850:60")(0)
    End Function
    
    Protected Shared Async Function Esperar(Of T)(ByVal fin As TaskCompletionSource(Of T)) As Task(Of T)
        Assert.Same(fin.Task, Await Task.WhenAny(fin.Task, Task.Delay(20000)))
        Return fin.Task.Result
    End Function
    
    Public Sub Dispose() Implements IDisposable.Dispose
        servidor.Dispose()
    End Sub
End Class
