''' <summary>
''' Stand-in for the WsLiquidacionGm service: its operations, each a public method with the
''' library's parameter names, computed from the seed data and what earlier calls created. A row
''' that has cod_error carries "0" on success and "1", with the reason in mensaje, on a refusal.
''' </summary>
Public Class Servicio
    
    Private Const Pendiente As String = "P"
    
    Private Const Anulada As String = "A"
    
    Private ReadOnly datos As Datos
    
    Private ReadOnly solicitudes As New List(Of Solicitud)
    
    Private ReadOnly reclamos As New List(Of Reclamo)
    
    Private ReadOnly rangosCai As New Dictionary(Of String, String)
    
    ''' <summary>
    ''' The usuario of the credenciales header of the request being answered.
    ''' </summary>
    Friend Usuario As String
    
    Public Sub New(ByVal datos As Datos)
        Me.datos = datos
    End Sub
    
    Public Function consultar_Asegurados(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroAseg As String, ByVal pnroPariente As String) As clPoliza()
        Dim poliza = BuscarPoliza(pCodSuc, pNroPol)
        If poliza Is Nothing Then Return {Fila(Of clPoliza)("1", "Poliza no existe")}
        Dim asegurados = poliza.asegurado.Where(Function(a) a.Nro_Asegurado = pNroAseg AndAlso (pnroPariente = "" OrElse a.Nro_Pariente = pnroPariente)).ToArray()
        If asegurados.Length = 0 Then Return {Fila(Of clPoliza)("1", "Asegurado no existe")}
        Dim copia As New clPoliza()
        For Each propiedad In GetType(clPoliza).GetProperties()
            propiedad.SetValue(copia, propiedad.GetValue(poliza))
        Next
        copia.cod_error = "0"
        copia.mensaje = "OK"
        copia.asegurado = asegurados
        Return {copia}
    End Function
    
    Public Function Ingresar_Solicitudes(ByVal CodSuc As String, ByVal NroPol As String, ByVal NroAseg As String, ByRef Nro_pariente As String, ByVal Cod_diagnostico As String, ByVal Cod_medico As String, ByVal Emisor As String, ByVal Txt_celular As String, ByVal Txt_email As String, ByVal Listado_medicamento As String) As clsolicitud()
        Dim asegurado = BuscarAsegurado(CodSuc, NroPol, NroAseg, Nro_pariente)
        If asegurado Is Nothing Then Return {Fila(Of clsolicitud)("1", "Asegurado no existe")}
        Dim diagnostico = datos.diagnosticos.FirstOrDefault(Function(d) d.codDiagnos = Cod_diagnostico)
        If diagnostico Is Nothing Then Return {Fila(Of clsolicitud)("1", "Diagnostico no existe")}
        If Not datos.medicos.Any(Function(m) m.cod_medico = Cod_medico) Then Return {Fila(Of clsolicitud)("1", "Medico no existe")}
        If Listado_medicamento = "" Then Return {Fila(Of clsolicitud)("1", "Listado_medicamento vacio")}
        Dim nueva As New Solicitud With {.Codigo = CStr(solicitudes.Count + 1), .Poliza = NroPol, .Asegurado = asegurado, .Diagnostico = diagnostico.txtDiagnos,
            .Estado = Pendiente, .Descripcion = "Pendiente", .Usuario = Usuario, .Fecha = DateTime.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)}
        For Each par In Listado_medicamento.Split(";"c)
            Dim partes = par.Split(":"c)
            Dim medicamento = datos.medicamentos.FirstOrDefault(Function(m) m.cod_medicamento = partes(0))
            If medicamento Is Nothing OrElse partes.Length <> 2 Then Return {Fila(Of clsolicitud)("1", "Medicamento no existe: " & par)}
            nueva.Medicamentos.Add(New clDetMecamentos With {.cod_solicitud = nueva.Codigo, .cod_medicamento = medicamento.cod_medicamento, .txt_medicamento = medicamento.txt_medicamento,
                .nro_cuota = "1", .cod_estado = Pendiente, .estado = "Pendiente", .fec_inicio = nueva.Fecha, .cantidad_recetada = partes(1), .cantidad_mes = partes(1),
                .cantidad_aprobada = "0", .cod_diagnostico = diagnostico.codDiagnos, .txt_diagnostico = diagnostico.txtDiagnos})
        Next
        solicitudes.Add(nueva)
        Nro_pariente = asegurado.Nro_Pariente
        Return {New clsolicitud With {.cod_error = "0", .mensaje = "Solicitud ingresada", .cod_solicitud = nueva.Codigo, .cod_estado = nueva.Estado, .cod_usuario = Usuario}}
    End Function
    
    Public Function consultar_solicitudes(ByVal pCod_solicitud As String) As clConsultaSolicitud()
        Dim buscada = BuscarSolicitud(pCod_solicitud)
        If buscada Is Nothing Then Return {Fila(Of clConsultaSolicitud)("1", "Solicitud no existe")}
        Return {New clConsultaSolicitud With {.cod_error = "0", .mensaje = "OK", .cod_estado = buscada.Estado, .txt_desc = buscada.Descripcion,
            .fec_autorizacion = "", .cod_usuario = buscada.Usuario, .detmedicamento = buscada.Medicamentos.ToArray()}}
    End Function
    
    Public Function Anular_solicitud(ByVal cod_solicitud As String, ByVal descripcion As String) As clanulacion()
        Dim buscada = BuscarSolicitud(cod_solicitud)
        If buscada Is Nothing OrElse buscada.Estado <> Pendiente Then Return {Fila(Of clanulacion)("1", "Solicitud no existe o ya anulada")}
        buscada.Estado = Anulada
        buscada.Descripcion = descripcion
        For Each medicamento In buscada.Medicamentos
            medicamento.cod_estado = Anulada
            medicamento.estado = "Anulada"
        Next
        Return {Fila(Of clanulacion)("0", "Solicitud anulada")}
    End Function
    
    Public Function UploadFile(ByVal cod_solicitud As String, ByVal f As Byte(), ByVal fileName As String) As String
        If BuscarSolicitud(cod_solicitud) Is Nothing Then Return "Error: solicitud no existe"
        If f.Length = 0 Then Return "Error: archivo vacio"
        Dim carpeta = Path.Combine(Path.GetTempPath(), "WsLiquidacionGm", cod_solicitud)
        Directory.CreateDirectory(carpeta)
        Dim ruta = Path.Combine(carpeta, Path.GetFileName(fileName))
        File.WriteAllBytes(ruta, f)
        Return ruta
    End Function
    
    Public Function consultar_detalle_medicamentos_pendiente(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String) As clDetMecamentos()
        Return Pendientes(BuscarAsegurado(pcod_suc, pnro_poliza, pnro_certificado, pnro_pariente, True)).SelectMany(Function(s) s.Medicamentos).ToArray()
    End Function
    
    Public Function consultar_detalle_solicitudes_pendiente(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String) As clSolicitudDet()
        Dim asegurado = BuscarAsegurado(pcod_suc, pnro_poliza, pnro_certificado, pnro_pariente, True)
        If asegurado Is Nothing Then Return {Fila(Of clSolicitudDet)("1", "Asegurado no existe")}
        Dim resultado = Fila(Of clSolicitudDet)("0", "OK")
        resultado.detsolicitud = Pendientes(asegurado).Select(Function(s) New cldetsolicitudes With {.nro_solicitud = s.Codigo, .nro_pol = s.Poliza,
            .nro_aseg = asegurado.Nro_Asegurado, .nro_pariente = asegurado.Nro_Pariente, .diagnostico = s.Diagnostico, .fec_ingreso = s.Fecha, .estado = s.Descripcion}).ToArray()
        Return {resultado}
    End Function
    
    Public Function Consultar_Diagnosticos(ByVal pCodDiagnos As String, ByVal pTxtDiagnos As String) As clDiagnosticos()
        Dim resultado = Fila(Of clDiagnosticos)("0", "OK")
        resultado.diagnostico = datos.diagnosticos.Where(Function(d) d.codDiagnos.StartsWith(pCodDiagnos, StringComparison.OrdinalIgnoreCase) AndAlso
            d.txtDiagnos.IndexOf(pTxtDiagnos, StringComparison.OrdinalIgnoreCase) >= 0).ToArray()
        Return {resultado}
    End Function
    
    Public Function Consultar_Medicos(ByVal pCodmedico As Integer, ByVal pNombre_Medico As String) As clMedicos()
        Dim resultado = Fila(Of clMedicos)("0", "OK")
        resultado.medicos = datos.medicos.Where(Function(m) If(pCodmedico <> 0, m.cod_medico = CStr(pCodmedico),
            m.txt_medico.IndexOf(pNombre_Medico, StringComparison.OrdinalIgnoreCase) >= 0)).ToArray()
        If pCodmedico <> 0 AndAlso resultado.medicos.Length = 0 Then Return {Fila(Of clMedicos)("1", "Medico no existe")}
        Return {resultado}
    End Function
    
    Public Function Ingresar_medicamentos(ByVal pCodMedicamento As String, ByVal pTxtMedicamento As String, ByVal psn_hijo As String) As clIngresoMedicamento()
        If pCodMedicamento = "" OrElse datos.medicamentos.Any(Function(m) m.cod_medicamento = pCodMedicamento) Then
            Return {Fila(Of clIngresoMedicamento)("1", "Codigo de medicamento vacio o ya existe")}
        End If
        datos.medicamentos.Add(New clDetMecamentos With {.cod_medicamento = pCodMedicamento, .txt_medicamento = pTxtMedicamento})
        Return {Fila(Of clIngresoMedicamento)("0", "Medicamento ingresado")}
    End Function
    
    Public Function consultar_reembolso(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pMonto As String, ByVal Listado_medicamento As String) As clConsultaReembolso()
        Return {Figuras(Of clConsultaReembolso)(BuscarAsegurado(pCodSuc, pNroPol, pNroASeg, pNroPariente), pMonto)}
    End Function
    
    Public Function creaReclamo(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pCodDiagnostico As String, ByVal pMonto As String, ByVal pNroComprobante As String, ByVal Listado_medicamento As String) As clReclamos()
        If Not datos.diagnosticos.Any(Function(d) d.codDiagnos = pCodDiagnostico) Then Return {Fila(Of clReclamos)("1", "Diagnostico no existe")}
        Dim asegurado = BuscarAsegurado(pCodSuc, pNroPol, pNroASeg, pNroPariente)
        Dim reclamo = Figuras(Of clReclamos)(asegurado, pMonto)
        If reclamo.cod_error <> "0" Then Return {reclamo}
        reclamos.Add(New Reclamo With {.Numero = CStr(reclamos.Count + 1), .Asegurado = asegurado,
            .Cobrado = Decimal.Parse(asegurado.saldo_deducible, CultureInfo.InvariantCulture) - Decimal.Parse(reclamo.pDedCubierto, CultureInfo.InvariantCulture)})
        reclamo.pNroStro = reclamos.Last().Numero
        asegurado.saldo_deducible = reclamo.pDedCubierto
        Return {reclamo}
    End Function
    
    Public Function Anular_reclamo(ByVal nro_reclamo As String) As clanulacion()
        Dim abierto = ReclamoAbierto(nro_reclamo)
        If abierto Is Nothing Then Return {Fila(Of clanulacion)("1", "Reclamo no existe o ya anulado")}
        abierto.Anulado = True
        abierto.Asegurado.saldo_deducible = Cifra(Decimal.Parse(abierto.Asegurado.saldo_deducible, CultureInfo.InvariantCulture) + abierto.Cobrado)
        Return {Fila(Of clanulacion)("0", "Reclamo anulado")}
    End Function
    
    Public Function Actulizar_factura_reclamo(ByVal nro_reclamo As String, ByVal nro_factura As String) As clanulacion()
        If nro_factura = "" Then Return {Fila(Of clanulacion)("1", "Factura vacia")}
        Dim abierto = ReclamoAbierto(nro_reclamo)
        If abierto Is Nothing Then Return {Fila(Of clanulacion)("1", "Reclamo no existe o ya anulado")}
        abierto.Factura = nro_factura
        Return {Fila(Of clanulacion)("0", "Factura actualizada")}
    End Function
    
    Public Function consultar_vehiculos_RM(ByVal pPlaca As String, ByVal pMotor As String, ByVal pChasis As String, ByVal pNro_identidad As String, ByVal pFecha As String) As clconsultaRM()
        Dim vehiculos = datos.vehiculos.Where(Function(v) Coincide(pPlaca, v.placa) AndAlso Coincide(pMotor, v.motor) AndAlso Coincide(pChasis, v.chasis) AndAlso
            Coincide(pNro_identidad, v.identidad) AndAlso (pFecha = "" OrElse (Fecha(v.fec_vig_desde) <= Fecha(pFecha) AndAlso Fecha(pFecha) <= Fecha(v.fec_vig_hasta)))).ToArray()
        If vehiculos.Length = 0 Then Return {Fila(Of clconsultaRM)("1", "Vehiculo no encontrado")}
        For Each vehiculo In vehiculos
            vehiculo.cod_error = "0"
            vehiculo.mensaje = "OK"
        Next
        Return vehiculos
    End Function
    
    Public Function Ingresar_enc_fiscal(ByVal cai As String, ByVal stscai As String, ByVal feclimcai As String, ByVal establec As String, ByVal puntoemi As String, ByVal tipodoccai As String, ByVal numcaiini As String, ByVal numcaifin As String) As clIngresoCAI()
        Dim inicio, fin As Long
        If cai = "" OrElse rangosCai.ContainsKey(cai) Then Return {Fila(Of clIngresoCAI)("1", "CAI vacio o ya registrado")}
        If Not Long.TryParse(numcaiini, NumberStyles.None, CultureInfo.InvariantCulture, inicio) OrElse
            Not Long.TryParse(numcaifin, NumberStyles.None, CultureInfo.InvariantCulture, fin) OrElse inicio > fin Then
            Return {Fila(Of clIngresoCAI)("1", "Rango invalido")}
        End If
        rangosCai.Add(cai, numcaiini & "-" & numcaifin)
        Return {Fila(Of clIngresoCAI)("0", "CAI registrado")}
    End Function
    
    Private Function BuscarPoliza(ByVal suc As String, ByVal pol As String) As clPoliza
        Return datos.polizas.FirstOrDefault(Function(p) p.cod_sucursal = suc AndAlso p.poliza = pol)
    End Function
    
    ''' <summary>
    ''' The insured of that policy by Nro_Asegurado, or by Nro_Certificado, and Nro_Pariente; an
    ''' empty relative number means the holder, "0".
    ''' </summary>
    Private Function BuscarAsegurado(ByVal suc As String, ByVal pol As String, ByVal numero As String, ByVal pariente As String, Optional ByVal porCertificado As Boolean = False) As clAsegurados
        Dim poliza = BuscarPoliza(suc, pol)
        If poliza Is Nothing Then Return Nothing
        If pariente = "" Then pariente = "0"
        Return poliza.asegurado.FirstOrDefault(Function(a) If(porCertificado, a.Nro_Certificado, a.Nro_Asegurado) = numero AndAlso a.Nro_Pariente = pariente)
    End Function
    
    Private Function BuscarSolicitud(ByVal codigo As String) As Solicitud
        Return solicitudes.FirstOrDefault(Function(s) s.Codigo = codigo)
    End Function
    
    Private Function Pendientes(ByVal asegurado As clAsegurados) As IEnumerable(Of Solicitud)
        Return solicitudes.Where(Function(s) s.Asegurado Is asegurado AndAlso s.Estado = Pendiente)
    End Function
    
    Private Function ReclamoAbierto(ByVal numero As String) As Reclamo
        Return reclamos.FirstOrDefault(Function(r) r.Numero = numero AndAlso Not r.Anulado)
    End Function
    
    ''' <summary>
    ''' The refund figures of that amount against the insured's deductible balance, in a
    ''' clConsultaReembolso or a clReclamos, which name them alike (only the first has
    ''' pPorcReembolso); or a refusal row.
    ''' </summary>
    Private Shared Function Figuras(Of T As New)(ByVal asegurado As clAsegurados, ByVal pMonto As String) As T
        Dim monto As Decimal
        If asegurado Is Nothing Then Return Fila(Of T)("1", "Asegurado no existe")
        If Not Decimal.TryParse(pMonto, NumberStyles.Number, CultureInfo.InvariantCulture, monto) OrElse monto <= 0 Then Return Fila(Of T)("1", "Monto invalido")
        Dim saldo = Decimal.Parse(asegurado.saldo_deducible, CultureInfo.InvariantCulture)
        Dim cobrado = Math.Min(monto, saldo)
        Dim reembolso = Math.Round((monto - cobrado) * 0.8D, 2)
        Dim coaseguro = monto - cobrado - reembolso
        Dim resultado As Object = Fila(Of T)("0", "OK")
        resultado.pLimDeducible = Cifra(saldo)
        resultado.pDedCobrado = CDbl(cobrado)
        resultado.pDedCubierto = Cifra(saldo - cobrado)
        resultado.pPagoPres = Cifra(monto)
        If TypeOf resultado Is clConsultaReembolso Then resultado.pPorcReembolso = "80"
        resultado.pReembolso = Cifra(reembolso)
        resultado.pCoasReembolso = Cifra(coaseguro)
        resultado.pParticipacion_aseg = Cifra(cobrado + coaseguro)
        resultado.pNoElegibles = "0.00"
        resultado.pDescuento = "0.00"
        Return resultado
    End Function
    
    Private Shared Function Cifra(ByVal valor As Decimal) As String
        Return valor.ToString("0.00", CultureInfo.InvariantCulture)
    End Function
    
    Private Shared Function Fecha(ByVal texto As String) As DateTime
        Return DateTime.ParseExact(texto, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function
    
    Private Shared Function Coincide(ByVal criterio As String, ByVal valor As String) As Boolean
        Return criterio = "" OrElse String.Equals(criterio, valor, StringComparison.OrdinalIgnoreCase)
    End Function
    
    ''' <summary>
    ''' A new result row of any of the library's classes that have cod_error and mensaje.
    ''' </summary>
    Private Shared Function Fila(Of T As New)(ByVal cod_error As String, ByVal mensaje As String) As T
        Dim resultado As Object = New T()
        resultado.cod_error = cod_error
        resultado.mensaje = mensaje
        Return resultado
    End Function
End Class
