''' <summary>
''' Tests how refusals, faults and the proxy's asynchronous calls reach the caller, each against its
''' own fresh server. Unknown keys come back as rows with cod_error "1". A missing or empty usuario
''' header becomes a SoapException instead. The async tests complete a TaskCompletionSource from the
''' Completed event and await it through Esperar, which fails after 20 seconds. The last test checks
''' that a hundred cancelled calls each report Cancelled and that the server still answers
''' afterwards.
''' </summary>
Public Class ErroresTests
    Inherits ContraServidor
    
    <Fact>
    Public Sub AnUnknownPolicyOrInsuredGetsARefusalRow()
        Assert.Equal("1", proxy.consultar_Asegurados("01", "9999", "1", "")(0).cod_error)
        Assert.Equal("1", proxy.consultar_Asegurados("01", "1001", "9", "")(0).cod_error)
        Assert.Equal("1", proxy.consultar_solicitudes("42")(0).cod_error)
    End Sub
    
    <Theory>
    <InlineData("9", "E11", "101", "MET850:60")>
    <InlineData("1", "Z99", "101", "MET850:60")>
    <InlineData("1", "E11", "999", "MET850:60")>
    <InlineData("1", "E11", "101", "")>
    <InlineData("1", "E11", "101", "MET850:60;XXX:1")>
    Public Sub IngresarSolicitudesRefusesUnknownKeysAndAnEmptyList(ByVal asegurado As String, ByVal diagnostico As String, ByVal medico As String, ByVal listado As String)
        ' Each data row changes one input of an otherwise valid call: insured 9, diagnosis Z99,
        ' doctor 999, an empty list, or a list with an unknown code after a valid one.
        Dim solicitud = proxy.Ingresar_Solicitudes("01", "1001", asegurado, "", diagnostico, medico, "Clinica Central", "", "", listado)(0)
        Assert.Equal("1", solicitud.cod_error)
        ' The next accepted request still gets code "1", which shows the refused call stored
        ' nothing.
        Assert.Equal("1", NuevaSolicitud("MET850:60").cod_solicitud)
    End Sub
    
    <Fact>
    Public Sub ACallWithoutCredentialsIsASoapFault()
        ' Both a Nothing header and an empty usuario must fault rather than return a row.
        proxy.credencialesValue = Nothing
        Assert.ThrowsAny(Of SoapException)(Function() proxy.Consultar_Medicos(101, ""))
        proxy.credencialesValue = New credenciales With {.usuario = "", .clave = "secreta"}
        Assert.ThrowsAny(Of SoapException)(Function() proxy.Consultar_Medicos(101, ""))
    End Sub
    
    <Fact>
    Public Async Function AnAsyncCallRaisesItsCompletedEventWithTheResult() As Task
        Dim fin As New TaskCompletionSource(Of consultar_AseguradosCompletedEventArgs)()
        AddHandler proxy.consultar_AseguradosCompleted, Sub(sender, e) fin.SetResult(e)
        proxy.consultar_AseguradosAsync("02", "2001", "1", "1")
        Dim evento = Await Esperar(fin)
        Assert.Equal("Elena Castillo", evento.Result(0).asegurado.Single().Nombre_asegurado)
    End Function
    
    <Fact>
    Public Async Function IngresarSolicitudesAsyncHandsNroParienteBackThroughItsEvent() As Task
        Dim fin As New TaskCompletionSource(Of Ingresar_SolicitudesCompletedEventArgs)()
        AddHandler proxy.Ingresar_SolicitudesCompleted, Sub(sender, e) fin.SetResult(e)
        proxy.Ingresar_SolicitudesAsync("02", "2001", "1", "", "I10", "102", "Clinica Central", "", "", "LOS50:30")
        Dim evento = Await Esperar(fin)
        Assert.Equal("1", evento.Result(0).cod_solicitud)
        ' Nro_pariente is ByRef in the operation, so the holder's "" comes back as "0" through the
        ' event.
        Assert.Equal("0", evento.Nro_pariente)
    End Function
    
    <Fact>
    Public Async Function TheResultOfAFailedAsyncCallThrows() As Task
        proxy.credencialesValue = Nothing
        Dim fin As New TaskCompletionSource(Of consultar_solicitudesCompletedEventArgs)()
        AddHandler proxy.consultar_solicitudesCompleted, Sub(sender, e) fin.SetResult(e)
        proxy.consultar_solicitudesAsync("1")
        Dim evento = Await Esperar(fin)
        Assert.IsAssignableFrom(Of SoapException)(evento.Error)
        ' Reading Result after a failed call throws, with the error wrapped, instead of returning
        ' Nothing.
        Assert.Throws(Of TargetInvocationException)(Function() evento.Result)
    End Function
    
    <Fact>
    Public Async Function CancelledAsyncCallsCompleteCancelledAndTheServerGoesOn() As Task
        ' One handler serves every iteration. Each call carries its own TaskCompletionSource as
        ' UserState, so the handler completes the matching one with e.Cancelled.
        AddHandler proxy.consultar_AseguradosCompleted, Sub(sender, e) CType(e.UserState, TaskCompletionSource(Of Boolean)).SetResult(e.Cancelled)
        For vez = 1 To 100
            Dim fin As New TaskCompletionSource(Of Boolean)()
            proxy.consultar_AseguradosAsync("02", "2001", "1", "1", fin)
            ' Cancelled right after it starts, and the completion must still arrive within
            ' Esperar's 20 seconds.
            proxy.CancelAsync(fin)
            Assert.True(Await Esperar(fin))
        Next
        ' A synchronous call after the loop shows the server kept serving after the aborted
        ' requests.
        Assert.Equal("Elena Castillo", proxy.consultar_Asegurados("02", "2001", "1", "1")(0).asegurado.Single().Nombre_asegurado)
    End Function
End Class
