''' <summary>
''' Stand-in for the WsLiquidacionGm service: its seed data, read from datos.xml beside the
''' program with the library's own classes, and what the calls create, kept in memory.
''' </summary>
Public Class Datos
    
    Public polizas As clPoliza()
    
    Public diagnosticos As clDetDiagnostico()
    
    Public medicos As clDetMedicos()
    
    Public medicamentos As List(Of clDetMecamentos)
    
    Public vehiculos As clconsultaRM()
    
    Public Shared Function Cargar() As Datos
        Dim ruta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "datos.xml")
        Using lector = File.OpenRead(ruta)
            Return CType(New XmlSerializer(GetType(Datos), "http://tempuri.org/").Deserialize(lector), Datos)
        End Using
    End Function
End Class

Public Class Solicitud
    
    Public Codigo, Poliza, Diagnostico, Estado, Descripcion, Usuario, Fecha As String
    
    Public Asegurado As clAsegurados
    
    Public Medicamentos As New List(Of clDetMecamentos)
End Class

Public Class Reclamo
    
    Public Numero, Factura As String
    
    Public Anulado As Boolean
    
    Public Asegurado As clAsegurados
    
    ''' <summary>
    ''' What the claim took off the insured's saldo_deducible, given back when it is cancelled.
    ''' </summary>
    Public Cobrado As Decimal
End Class
