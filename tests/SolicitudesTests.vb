''' <summary>
''' Tests medication requests end to end against the running service: creating them, reading them
''' back, cancelling them, attaching files and listing pending items. Requests are made through
''' NuevaSolicitud or Ingresar_Solicitudes, and their returned cod_solicitud feeds the later calls.
''' Medications are passed as "code:quantity" entries separated by semicolons, which come back as
''' one detail row each.
''' </summary>
Public Class SolicitudesTests
    Inherits ContraServidor
    
    <Fact>
    Public Sub ConsultarAseguradosNarrowsThePolicyToTheInsuredAndRelative()
        ' An empty relative returns every insured on the policy, while "2" narrows the result to
        ' that one relative.
        Dim poliza = proxy.consultar_Asegurados("01", "1001", "1", "")(0)
        Assert.Equal("0", poliza.cod_error)
        Assert.Equal("Textiles del Norte", poliza.Empresa)
        Assert.Equal({"Carlos Mejia", "Ana Mejia", "Luis Mejia"}, poliza.asegurado.Select(Function(a) a.Nombre_asegurado))
        Dim hijo = proxy.consultar_Asegurados("01", "1001", "1", "2")(0).asegurado.Single()
        Assert.Equal("Luis Mejia", hijo.Nombre_asegurado)
        Assert.Equal("250.00", hijo.saldo_deducible)
    End Sub
    
    <Fact>
    Public Sub IngresarSolicitudesStoresAPendingRequestAndHandsBackTheRelativeNumber()
        ' The relative is passed as a variable because the call writes "0" back into it when it is
        ' left empty.
        Dim pariente = ""
        Dim solicitud = proxy.Ingresar_Solicitudes("01", "1001", "1", pariente, "E11", "101", "Clinica Central", "99887766", "carlos@correo.hn", "MET850:60")(0)
        Assert.Equal("0", solicitud.cod_error)
        Assert.Equal("1", solicitud.cod_solicitud)
        Assert.Equal("P", solicitud.cod_estado)
        Assert.Equal("agente", solicitud.cod_usuario)
        Assert.Equal("0", pariente)
        ' Request numbers count up within a test, so the second request made here gets "2".
        Assert.Equal("2", NuevaSolicitud("LOS50:30").cod_solicitud)
    End Sub
    
    <Fact>
    Public Sub ConsultarSolicitudesGivesTheRequestWithItsMedicationRows()
        Dim consulta = proxy.consultar_solicitudes(NuevaSolicitud("MET850:60;INS100:2").cod_solicitud)(0)
        Assert.Equal("0", consulta.cod_error)
        Assert.Equal("P", consulta.cod_estado)
        Assert.Equal("agente", consulta.cod_usuario)
        Assert.Equal({"Metformina 850 mg", "Insulina glargina 100 UI/ml"}, consulta.detmedicamento.Select(Function(m) m.txt_medicamento))
        ' Rows keep the order of the entries in the input string, so index 1 is the insulin line
        ' with quantity 2.
        Assert.Equal("2", consulta.detmedicamento(1).cantidad_recetada)
    End Sub
    
    <Fact>
    Public Sub AnularSolicitudCancelsAPendingRequestOnlyOnce()
        Dim codigo = NuevaSolicitud("MET850:60").cod_solicitud
        Assert.Equal("0", proxy.Anular_solicitud(codigo, "Receta duplicada")(0).cod_error)
        ' A cancelled request stays readable, with state "A" and the cancellation reason stored in
        ' txt_desc.
        Dim consulta = proxy.consultar_solicitudes(codigo)(0)
        Assert.Equal("A", consulta.cod_estado)
        Assert.Equal("Receta duplicada", consulta.txt_desc)
        ' A request that is already cancelled cannot be cancelled again.
        Assert.Equal("1", proxy.Anular_solicitud(codigo, "Otra vez")(0).cod_error)
    End Sub
    
    <Fact>
    Public Sub UploadFileSavesTheBytesForAKnownRequestOnly()
        Dim codigo = NuevaSolicitud("MET850:60").cod_solicitud
        Dim ruta = proxy.UploadFile(codigo, {1, 2, 3}, "receta.pdf")
        ' The saved path is returned on success and lies under the system temp folder, so the
        ' bytes can be read straight back.
        Assert.StartsWith(Path.GetTempPath(), ruta)
        Assert.Equal(New Byte() {1, 2, 3}, File.ReadAllBytes(ruta))
        ' Failures come back as a string starting with "Error" rather than as an exception, both
        ' for an unknown request and for an empty file.
        Assert.StartsWith("Error", proxy.UploadFile("99", {1}, "receta.pdf"))
        Assert.StartsWith("Error", proxy.UploadFile(codigo, {}, "vacio.pdf"))
    End Sub
    
    <Fact>
    Public Sub PendingMedicationRowsLeaveOutCancelledRequests()
        Dim anulada = NuevaSolicitud("MET850:60").cod_solicitud
        NuevaSolicitud("LOS50:30")
        proxy.Anular_solicitud(anulada, "Cambio de receta")
        Dim medicamentos = proxy.consultar_detalle_medicamentos_pendiente("1001", "01", "501", "")
        ' Only the still-pending LOS50 row remains, because the other request was cancelled before
        ' the listing.
        Assert.Equal({"LOS50"}, medicamentos.Select(Function(m) m.cod_medicamento))
    End Sub
    
    <Fact>
    Public Sub PendingRequestsAreThoseOfThatInsuredOnly()
        Dim propia = NuevaSolicitud("MET850:60").cod_solicitud
        ' This request, made with the extra argument "1", must not appear among the pending
        ' requests listed below.
        NuevaSolicitud("SAL100:1", "1")
        Dim pendientes = proxy.consultar_detalle_solicitudes_pendiente("1001", "01", "501", "")(0)
        Assert.Equal("0", pendientes.cod_error)
        Assert.Equal({propia}, pendientes.detsolicitud.Select(Function(s) s.nro_solicitud))
        Assert.Equal("Diabetes mellitus tipo 2", pendientes.detsolicitud(0).diagnostico)
    End Sub
End Class
