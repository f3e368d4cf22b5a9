' The library's start: looks up a policy's insured, then their pending requests.
' Arguments: usuario clave sucursal poliza asegurado
Module Ejemplo
    
    ''' <summary>
    ''' args(0) to args(4) are read by position: usuario, clave, sucursal, poliza, asegurado. With
    ''' fewer than five arguments, indexing throws before any call is sent.
    ''' </summary>
    Sub Main(ByVal args As String())
        Dim servicio As New WsLiquidacionGm()
        servicio.credencialesValue = New credenciales With {.usuario = args(0), .clave = args(1)}
        Dim poliza = servicio.consultar_Asegurados(args(2), args(3), args(4), "")(0)
        If poliza.cod_error <> "0" Then
            Console.WriteLine("Error: " & poliza.mensaje)
            Return
        End If
        Console.WriteLine("Poliza " & poliza.cod_sucursal & "-" & poliza.poliza & " " & poliza.producto & " (" & poliza.Empresa & "), " & poliza.vigencia_desde & " - " & poliza.vigencia_hasta)
        For Each asegurado In poliza.asegurado
            Console.WriteLine("  " & asegurado.Nro_Asegurado & "/" & asegurado.Nro_Pariente & " " & asegurado.Nombre_asegurado & " (" & asegurado.pariente & "), saldo deducible " & asegurado.saldo_deducible)
        Next
        Dim terminado As New Threading.ManualResetEvent(False)
        AddHandler servicio.consultar_detalle_solicitudes_pendienteCompleted,
            Sub(sender, e)
                If e.Error IsNot Nothing Then
                    Console.WriteLine("Error: " & e.Error.Message)
                Else
                    ' If substitutes an empty array when detsolicitud is Nothing, so only the
                    ' mensaje line prints.
                    For Each solicitud In If(e.Result(0).detsolicitud, {})
                        Console.WriteLine("  Solicitud " & solicitud.nro_solicitud & " del " & solicitud.fec_ingreso & ": " & solicitud.diagnostico & ", " & solicitud.estado)
                    Next
                    Console.WriteLine("Solicitudes pendientes: " & e.Result(0).mensaje)
                End If
                ' Reached on both the error and the success path, releasing the WaitOne below.
                terminado.Set()
            End Sub
        ' Only the first insured is queried, by its Nro_Certificado. Index 0 throws if the
        ' asegurado array is empty.
        Dim primero = poliza.asegurado(0)
        servicio.consultar_detalle_solicitudes_pendienteAsync(poliza.poliza, poliza.cod_sucursal, primero.Nro_Certificado, primero.Nro_Pariente)
        terminado.WaitOne()
    End Sub
End Module
