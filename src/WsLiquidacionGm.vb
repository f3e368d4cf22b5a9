' Wraps a remote SOAP web service as a client class, so each remote operation can be called either
' as a blocking function or as a background call whose outcome arrives through a matching
' Completed event. Each blocking function packs its arguments, in signature order, into an object
' array and passes it with the operation name to the base Invoke. It then casts element 0 of the
' reply, plus any ByRef element after it, back to typed values. Each pair of Async overloads
' funnels into one overload that lazily creates a cached completion callback and hands it to
' InvokeAsync; that callback turns the base completion data into an operation-specific event. All
' calls share one endpoint Url, one credentials header object held in credencialesValue, and a
' flag that decides whether changing Url may switch default credentials off.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Declares the SOAP binding this proxy speaks. The base SoapHttpClientProtocol reads the
''' per-method attributes below by reflection, so method names, parameter names and parameter order
''' together form the wire contract. DebuggerStepThrough makes the debugger step over these members,
''' and DesignerCategory code makes the file open as source rather than in a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="WsLiquidacionGmSoap", [Namespace]:="http://tempuri.org/")>  _
Public Class WsLiquidacionGm
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds the object sent as a SOAP header with every operation. Each operation's
    ''' SoapHeaderAttribute names the public property credencialesValue, which reads and writes this
    ''' field, so whatever is stored here when a call starts travels with that request.
    ''' </summary>
    Private credencialesValueField As credenciales
    
    ''' <summary>
    ''' Cached completion delegates, one per operation. Each stays Nothing until that operation's
    ''' first Async call, and is then reused for every later Async call on this instance.
    ''' </summary>
    Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_AseguradosOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_solicitudesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Ingresar_SolicitudesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Consultar_DiagnosticosOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Consultar_MedicosOperationCompleted As System.Threading.SendOrPostCallback
    
    Private creaReclamoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_reembolsoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Anular_reclamoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Anular_solicitudOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_detalle_medicamentos_pendienteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_detalle_solicitudes_pendienteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Ingresar_medicamentosOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Actulizar_factura_reclamoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private consultar_vehiculos_RMOperationCompleted As System.Threading.SendOrPostCallback
    
    Private Ingresar_enc_fiscalOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Records whether the credential mode counts as deliberately chosen. It is True after any
    ''' outside assignment to UseDefaultCredentials and after the non-local branch of the
    ''' constructor. While it is False, the Url setter may turn default credentials off when the
    ''' endpoint moves away from a local host.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint from the application settings and sets the initial credential mode. The
    ''' assignment to Me.Url goes through the shadowed setter below. At that moment the base Url is
    ''' still unset, so the local check on the old value returns False and nothing else changes.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = My.MySettings.Default.Torverix_WSTorverix_WsLiquidacionGm
        ' For a local endpoint, default credentials are switched on through the shadowed property,
        ' which marks them as explicit. The following statement clears that mark, so a later move
        ' to a remote Url can undo this automatic choice.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For any other endpoint the credential mode is treated as fixed, so later Url changes
            ' never alter UseDefaultCredentials.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Exposes the header object. Its name must match the string in every SoapHeaderAttribute, so a
    ''' rename breaks header binding at run time, not at compile time.
    ''' </summary>
    Public Property credencialesValue() As credenciales
        Get
            Return Me.credencialesValueField
        End Get
        Set
            Me.credencialesValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base Url so that an endpoint change can withdraw default credentials that the
    ''' constructor enabled only because the old endpoint was local.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' All three checks must hold: the old Url is local, the credentials were not
            ' explicitly chosen, and the new Url is not local. Example: built against localhost on
            ' port 8080, default credentials are on and the flag is False. Setting a remote host
            ' then satisfies all three checks, so default credentials go off, while moving to
            ' localhost on port 9000 leaves them on. The new value is parsed only when the first
            ' two checks pass.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly so the explicit flag stays False and later Url
                ' changes keep the same behaviour.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property so that any outside assignment records the choice as deliberate,
    ''' which stops the Url setter from overriding it afterwards.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base value is set first and the flag second. The constructor relies on this,
            ' since it resets the flag right after using this setter.
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Each Completed event fires once for each finished Async call of its operation, carrying the
    ''' results, error, cancellation state and userState. If no handler is attached, the outcome of
    ''' that call is dropped without notice.
    ''' </summary>
    Public Event UploadFileCompleted As UploadFileCompletedEventHandler
    
    Public Event consultar_AseguradosCompleted As consultar_AseguradosCompletedEventHandler
    
    Public Event consultar_solicitudesCompleted As consultar_solicitudesCompletedEventHandler
    
    Public Event Ingresar_SolicitudesCompleted As Ingresar_SolicitudesCompletedEventHandler
    
    Public Event Consultar_DiagnosticosCompleted As Consultar_DiagnosticosCompletedEventHandler
    
    Public Event Consultar_MedicosCompleted As Consultar_MedicosCompletedEventHandler
    
    Public Event creaReclamoCompleted As creaReclamoCompletedEventHandler
    
    Public Event consultar_reembolsoCompleted As consultar_reembolsoCompletedEventHandler
    
    Public Event Anular_reclamoCompleted As Anular_reclamoCompletedEventHandler
    
    Public Event Anular_solicitudCompleted As Anular_solicitudCompletedEventHandler
    
    Public Event consultar_detalle_medicamentos_pendienteCompleted As consultar_detalle_medicamentos_pendienteCompletedEventHandler
    
    Public Event consultar_detalle_solicitudes_pendienteCompleted As consultar_detalle_solicitudes_pendienteCompletedEventHandler
    
    Public Event Ingresar_medicamentosCompleted As Ingresar_medicamentosCompletedEventHandler
    
    Public Event Actulizar_factura_reclamoCompleted As Actulizar_factura_reclamoCompletedEventHandler
    
    Public Event consultar_vehiculos_RMCompleted As consultar_vehiculos_RMCompletedEventHandler
    
    Public Event Ingresar_enc_fiscalCompleted As Ingresar_enc_fiscalCompletedEventHandler
    
    ''' <summary>
    ''' Sends the byte array as base64Binary text inside the request element, together with the
    ''' request code and the file name, and returns the service's string reply. As with every
    ''' blocking operation here, the call carries the credentials header and blocks the calling
    ''' thread until the reply arrives. A SOAP fault surfaces as SoapException and a transport
    ''' failure as WebException.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UploadFile(ByVal cod_solicitud As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte, ByVal fileName As String) As String
        ' The string passed to Invoke must equal this method's name, because the base class looks
        ' up the method and its attributes by reflection under that name. The array order must
        ' match the parameter list, since each position is serialized under the matching
        ' parameter's element name.
        Dim results() As Object = Me.Invoke("UploadFile", New Object() {cod_solicitud, f, fileName})
        ' Index 0 of the reply holds the return value. If the reply carries no value, the cast of
        ' Nothing yields Nothing, so callers should test for it.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This short overload passes Nothing as userState. Such calls can overlap freely, but
    ''' CancelAsync cannot single one out.
    ''' </summary>
    Public Overloads Sub UploadFileAsync(ByVal cod_solicitud As String, ByVal f() As Byte, ByVal fileName As String)
        Me.UploadFileAsync(cod_solicitud, f, fileName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once, and the result is delivered only through UploadFileCompleted. A userState
    ''' that is not Nothing must be unique among this proxy's pending calls, because the base class
    ''' tracks calls by it and rejects a duplicate.
    ''' </summary>
    Public Overloads Sub UploadFileAsync(ByVal cod_solicitud As String, ByVal f() As Byte, ByVal fileName As String, ByVal userState As Object)
        ' The delegate is created on first use and cached, so repeated calls do not allocate a new
        ' one.
        If (Me.UploadFileOperationCompleted Is Nothing) Then
            Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so in a UI application the
        ' completion callback runs on the thread that started the call.
        Me.InvokeAsync("UploadFile", New Object() {cod_solicitud, f, fileName}, Me.UploadFileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion callback for UploadFile. arg is the InvokeCompletedEventArgs supplied by
    ''' InvokeAsync, and the cast below depends on that.
    ''' </summary>
    Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
        ' UploadFileCompletedEvent is the hidden backing field that VB creates for the event.
        ' Testing it skips building event arguments when no handler is attached.
        If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array, with the return value at index 0, is passed on unchanged
            ' together with Error, Cancelled and UserState.
            RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends four string keys and returns the clPoliza array from the reply. The key order here is
    ''' branch, policy, insured and relative, which differs from the order used by the two
    ''' pending-detail queries further down.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_Asegurados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_Asegurados(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroAseg As String, ByVal pnroPariente As String) As clPoliza()
        ' Four arguments, packed in signature order. Swapping two of them in the array would send
        ' each value under the other's element name, with no compile-time error.
        Dim results() As Object = Me.Invoke("consultar_Asegurados", New Object() {pCodSuc, pNroPol, pNroAseg, pnroPariente})
        ' A missing result leaves Nothing rather than an empty array, so loops over the returned
        ' array need a Nothing check first.
        Return CType(results(0),clPoliza())
    End Function
    
    Public Overloads Sub consultar_AseguradosAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroAseg As String, ByVal pnroPariente As String)
        Me.consultar_AseguradosAsync(pCodSuc, pNroPol, pNroAseg, pnroPariente, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same pattern as the UploadFile Async overload. The four keys are captured in a new array
    ''' now, so changing the caller's variables afterwards does not affect the request.
    ''' </summary>
    Public Overloads Sub consultar_AseguradosAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroAseg As String, ByVal pnroPariente As String, ByVal userState As Object)
        If (Me.consultar_AseguradosOperationCompleted Is Nothing) Then
            Me.consultar_AseguradosOperationCompleted = AddressOf Me.Onconsultar_AseguradosOperationCompleted
        End If
        Me.InvokeAsync("consultar_Asegurados", New Object() {pCodSuc, pNroPol, pNroAseg, pnroPariente}, Me.consultar_AseguradosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises consultar_AseguradosCompleted only when a handler is attached, again testing the
    ''' event's backing field.
    ''' </summary>
    Private Sub Onconsultar_AseguradosOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_AseguradosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_AseguradosCompleted(Me, New consultar_AseguradosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Queries by a single request code and returns a clConsultaSolicitud array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_solicitudes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_solicitudes(ByVal pCod_solicitud As String) As clConsultaSolicitud()
        ' A one-element argument array. A Nothing code is still packed and sent, and the service
        ' decides how to treat it.
        Dim results() As Object = Me.Invoke("consultar_solicitudes", New Object() {pCod_solicitud})
        Return CType(results(0),clConsultaSolicitud())
    End Function
    
    Public Overloads Sub consultar_solicitudesAsync(ByVal pCod_solicitud As String)
        Me.consultar_solicitudesAsync(pCod_solicitud, Nothing)
    End Sub
    
    ''' <summary>
    ''' The cached callback for this operation is separate from the others, so completions of
    ''' different operations never share a handler.
    ''' </summary>
    Public Overloads Sub consultar_solicitudesAsync(ByVal pCod_solicitud As String, ByVal userState As Object)
        If (Me.consultar_solicitudesOperationCompleted Is Nothing) Then
            Me.consultar_solicitudesOperationCompleted = AddressOf Me.Onconsultar_solicitudesOperationCompleted
        End If
        Me.InvokeAsync("consultar_solicitudes", New Object() {pCod_solicitud}, Me.consultar_solicitudesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the completion data in consultar_solicitudesCompletedEventArgs for subscribers.
    ''' </summary>
    Private Sub Onconsultar_solicitudesOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_solicitudesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_solicitudesCompleted(Me, New consultar_solicitudesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The only operation here with a ByRef parameter. Nro_pariente is sent in the request, and the
    ''' service's value for it comes back in the reply and overwrites the caller's variable.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Ingresar_Solicitudes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ingresar_Solicitudes(ByVal CodSuc As String, ByVal NroPol As String, ByVal NroAseg As String, ByRef Nro_pariente As String, ByVal Cod_diagnostico As String, ByVal Cod_medico As String, ByVal Emisor As String, ByVal Txt_celular As String, ByVal Txt_email As String, ByVal Listado_medicamento As String) As clsolicitud()
        ' Ten arguments, including the current Nro_pariente, in signature order.
        Dim results() As Object = Me.Invoke("Ingresar_Solicitudes", New Object() {CodSuc, NroPol, NroAseg, Nro_pariente, Cod_diagnostico, Cod_medico, Emisor, Txt_celular, Txt_email, Listado_medicamento})
        ' The reply array holds the return value at index 0 and the ByRef parameter at index 1.
        ' This order follows the return value and then the ByRef parameters in their declared
        ' sequence. Nro_pariente is assigned before the return, so it is updated even if the
        ' caller ignores the result.
        Nro_pariente = CType(results(1),String)
        Return CType(results(0),clsolicitud())
    End Function
    
    ''' <summary>
    ''' The Async overloads take Nro_pariente ByVal, so the caller's variable is never updated. The
    ''' service's value for it is available only in the Results array handed to the event arguments,
    ''' at index 1.
    ''' </summary>
    Public Overloads Sub Ingresar_SolicitudesAsync(ByVal CodSuc As String, ByVal NroPol As String, ByVal NroAseg As String, ByVal Nro_pariente As String, ByVal Cod_diagnostico As String, ByVal Cod_medico As String, ByVal Emisor As String, ByVal Txt_celular As String, ByVal Txt_email As String, ByVal Listado_medicamento As String)
        Me.Ingresar_SolicitudesAsync(CodSuc, NroPol, NroAseg, Nro_pariente, Cod_diagnostico, Cod_medico, Emisor, Txt_celular, Txt_email, Listado_medicamento, Nothing)
    End Sub
    
    Public Overloads Sub Ingresar_SolicitudesAsync(ByVal CodSuc As String, ByVal NroPol As String, ByVal NroAseg As String, ByVal Nro_pariente As String, ByVal Cod_diagnostico As String, ByVal Cod_medico As String, ByVal Emisor As String, ByVal Txt_celular As String, ByVal Txt_email As String, ByVal Listado_medicamento As String, ByVal userState As Object)
        If (Me.Ingresar_SolicitudesOperationCompleted Is Nothing) Then
            Me.Ingresar_SolicitudesOperationCompleted = AddressOf Me.OnIngresar_SolicitudesOperationCompleted
        End If
        ' Packs the same ten values in the same order as the blocking call, so both paths produce
        ' the same request.
        Me.InvokeAsync("Ingresar_Solicitudes", New Object() {CodSuc, NroPol, NroAseg, Nro_pariente, Cod_diagnostico, Cod_medico, Emisor, Txt_celular, Txt_email, Listado_medicamento}, Me.Ingresar_SolicitudesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Passes the full Results array, both the return value and the updated Nro_pariente, into
    ''' Ingresar_SolicitudesCompletedEventArgs.
    ''' </summary>
    Private Sub OnIngresar_SolicitudesOperationCompleted(ByVal arg As Object)
        If (Not (Me.Ingresar_SolicitudesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Ingresar_SolicitudesCompleted(Me, New Ingresar_SolicitudesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Looks up diagnoses by code and by text and returns a clDiagnosticos array. Both filters are
    ''' strings and are always sent, even when Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Consultar_Diagnosticos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Consultar_Diagnosticos(ByVal pCodDiagnos As String, ByVal pTxtDiagnos As String) As clDiagnosticos()
        Dim results() As Object = Me.Invoke("Consultar_Diagnosticos", New Object() {pCodDiagnos, pTxtDiagnos})
        Return CType(results(0),clDiagnosticos())
    End Function
    
    Public Overloads Sub Consultar_DiagnosticosAsync(ByVal pCodDiagnos As String, ByVal pTxtDiagnos As String)
        Me.Consultar_DiagnosticosAsync(pCodDiagnos, pTxtDiagnos, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both filters are fixed into the argument array when the call starts.
    ''' </summary>
    Public Overloads Sub Consultar_DiagnosticosAsync(ByVal pCodDiagnos As String, ByVal pTxtDiagnos As String, ByVal userState As Object)
        If (Me.Consultar_DiagnosticosOperationCompleted Is Nothing) Then
            Me.Consultar_DiagnosticosOperationCompleted = AddressOf Me.OnConsultar_DiagnosticosOperationCompleted
        End If
        Me.InvokeAsync("Consultar_Diagnosticos", New Object() {pCodDiagnos, pTxtDiagnos}, Me.Consultar_DiagnosticosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the completion of the diagnosis lookup to Consultar_DiagnosticosCompleted
    ''' subscribers.
    ''' </summary>
    Private Sub OnConsultar_DiagnosticosOperationCompleted(ByVal arg As Object)
        If (Not (Me.Consultar_DiagnosticosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Consultar_DiagnosticosCompleted(Me, New Consultar_DiagnosticosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' pCodmedico is an Integer, so it is always sent as a number and cannot be left out. Passing 0
    ''' sends 0, unlike the string parameters, which can be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Consultar_Medicos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Consultar_Medicos(ByVal pCodmedico As Integer, ByVal pNombre_Medico As String) As clMedicos()
        ' The Integer is boxed into the object array, and the serializer writes it as an xs:int
        ' element.
        Dim results() As Object = Me.Invoke("Consultar_Medicos", New Object() {pCodmedico, pNombre_Medico})
        Return CType(results(0),clMedicos())
    End Function
    
    Public Overloads Sub Consultar_MedicosAsync(ByVal pCodmedico As Integer, ByVal pNombre_Medico As String)
        Me.Consultar_MedicosAsync(pCodmedico, pNombre_Medico, Nothing)
    End Sub
    
    ''' <summary>
    ''' The Integer code is boxed here as well. The Async overloads keep the same parameter types as
    ''' the blocking function.
    ''' </summary>
    Public Overloads Sub Consultar_MedicosAsync(ByVal pCodmedico As Integer, ByVal pNombre_Medico As String, ByVal userState As Object)
        If (Me.Consultar_MedicosOperationCompleted Is Nothing) Then
            Me.Consultar_MedicosOperationCompleted = AddressOf Me.OnConsultar_MedicosOperationCompleted
        End If
        Me.InvokeAsync("Consultar_Medicos", New Object() {pCodmedico, pNombre_Medico}, Me.Consultar_MedicosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises Consultar_MedicosCompleted with the completion data when a handler is attached.
    ''' </summary>
    Private Sub OnConsultar_MedicosOperationCompleted(ByVal arg As Object)
        If (Not (Me.Consultar_MedicosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Consultar_MedicosCompleted(Me, New Consultar_MedicosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends eight strings and returns a clReclamos array. pMonto travels as text, so the amount's
    ''' formatting and decimal separator are entirely up to the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/creaReclamo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function creaReclamo(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pCodDiagnostico As String, ByVal pMonto As String, ByVal pNroComprobante As String, ByVal Listado_medicamento As String) As clReclamos()
        ' Eight values in signature order, with pNroASeg spelled as in the signature, because the
        ' parameter name becomes the element name.
        Dim results() As Object = Me.Invoke("creaReclamo", New Object() {pCodSuc, pNroPol, pNroASeg, pNroPariente, pCodDiagnostico, pMonto, pNroComprobante, Listado_medicamento})
        Return CType(results(0),clReclamos())
    End Function
    
    Public Overloads Sub creaReclamoAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pCodDiagnostico As String, ByVal pMonto As String, ByVal pNroComprobante As String, ByVal Listado_medicamento As String)
        Me.creaReclamoAsync(pCodSuc, pNroPol, pNroASeg, pNroPariente, pCodDiagnostico, pMonto, pNroComprobante, Listado_medicamento, Nothing)
    End Sub
    
    ''' <summary>
    ''' The Async overload packs the same eight values in the same order, so the background request
    ''' matches the blocking one.
    ''' </summary>
    Public Overloads Sub creaReclamoAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pCodDiagnostico As String, ByVal pMonto As String, ByVal pNroComprobante As String, ByVal Listado_medicamento As String, ByVal userState As Object)
        If (Me.creaReclamoOperationCompleted Is Nothing) Then
            Me.creaReclamoOperationCompleted = AddressOf Me.OncreaReclamoOperationCompleted
        End If
        Me.InvokeAsync("creaReclamo", New Object() {pCodSuc, pNroPol, pNroASeg, pNroPariente, pCodDiagnostico, pMonto, pNroComprobante, Listado_medicamento}, Me.creaReclamoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion of the claim creation to creaReclamoCompleted subscribers.
    ''' </summary>
    Private Sub OncreaReclamoOperationCompleted(ByVal arg As Object)
        If (Not (Me.creaReclamoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent creaReclamoCompleted(Me, New creaReclamoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same leading keys as creaReclamo but no diagnosis or receipt, and returns a
    ''' clConsultaReembolso array. The amount again travels as a string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_reembolso", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_reembolso(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pMonto As String, ByVal Listado_medicamento As String) As clConsultaReembolso()
        ' Six arguments, in the order branch, policy, insured, relative, amount and list.
        Dim results() As Object = Me.Invoke("consultar_reembolso", New Object() {pCodSuc, pNroPol, pNroASeg, pNroPariente, pMonto, Listado_medicamento})
        Return CType(results(0),clConsultaReembolso())
    End Function
    
    Public Overloads Sub consultar_reembolsoAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pMonto As String, ByVal Listado_medicamento As String)
        Me.consultar_reembolsoAsync(pCodSuc, pNroPol, pNroASeg, pNroPariente, pMonto, Listado_medicamento, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same six values, fixed into the array when the call starts.
    ''' </summary>
    Public Overloads Sub consultar_reembolsoAsync(ByVal pCodSuc As String, ByVal pNroPol As String, ByVal pNroASeg As String, ByVal pNroPariente As String, ByVal pMonto As String, ByVal Listado_medicamento As String, ByVal userState As Object)
        If (Me.consultar_reembolsoOperationCompleted Is Nothing) Then
            Me.consultar_reembolsoOperationCompleted = AddressOf Me.Onconsultar_reembolsoOperationCompleted
        End If
        Me.InvokeAsync("consultar_reembolso", New Object() {pCodSuc, pNroPol, pNroASeg, pNroPariente, pMonto, Listado_medicamento}, Me.consultar_reembolsoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises consultar_reembolsoCompleted with the completion data.
    ''' </summary>
    Private Sub Onconsultar_reembolsoOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_reembolsoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_reembolsoCompleted(Me, New consultar_reembolsoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a single claim number and returns a clanulacion array. Anular_solicitud and
    ''' Actulizar_factura_reclamo return the same type, so one routine can read the result of all
    ''' three.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Anular_reclamo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Anular_reclamo(ByVal nro_reclamo As String) As clanulacion()
        Dim results() As Object = Me.Invoke("Anular_reclamo", New Object() {nro_reclamo})
        Return CType(results(0),clanulacion())
    End Function
    
    Public Overloads Sub Anular_reclamoAsync(ByVal nro_reclamo As String)
        Me.Anular_reclamoAsync(nro_reclamo, Nothing)
    End Sub
    
    ''' <summary>
    ''' The cached callback is shared by every Anular_reclamo Async call on this instance. Results
    ''' are told apart only by userState.
    ''' </summary>
    Public Overloads Sub Anular_reclamoAsync(ByVal nro_reclamo As String, ByVal userState As Object)
        If (Me.Anular_reclamoOperationCompleted Is Nothing) Then
            Me.Anular_reclamoOperationCompleted = AddressOf Me.OnAnular_reclamoOperationCompleted
        End If
        Me.InvokeAsync("Anular_reclamo", New Object() {nro_reclamo}, Me.Anular_reclamoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion to Anular_reclamoCompleted subscribers.
    ''' </summary>
    Private Sub OnAnular_reclamoOperationCompleted(ByVal arg As Object)
        If (Not (Me.Anular_reclamoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Anular_reclamoCompleted(Me, New Anular_reclamoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a request code and a description and returns the same clanulacion array type as the
    ''' claim variant.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Anular_solicitud", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Anular_solicitud(ByVal cod_solicitud As String, ByVal descripcion As String) As clanulacion()
        Dim results() As Object = Me.Invoke("Anular_solicitud", New Object() {cod_solicitud, descripcion})
        Return CType(results(0),clanulacion())
    End Function
    
    Public Overloads Sub Anular_solicitudAsync(ByVal cod_solicitud As String, ByVal descripcion As String)
        Me.Anular_solicitudAsync(cod_solicitud, descripcion, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both strings are packed in signature order: code first, description second.
    ''' </summary>
    Public Overloads Sub Anular_solicitudAsync(ByVal cod_solicitud As String, ByVal descripcion As String, ByVal userState As Object)
        If (Me.Anular_solicitudOperationCompleted Is Nothing) Then
            Me.Anular_solicitudOperationCompleted = AddressOf Me.OnAnular_solicitudOperationCompleted
        End If
        Me.InvokeAsync("Anular_solicitud", New Object() {cod_solicitud, descripcion}, Me.Anular_solicitudOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises Anular_solicitudCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnAnular_solicitudOperationCompleted(ByVal arg As Object)
        If (Not (Me.Anular_solicitudCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Anular_solicitudCompleted(Me, New Anular_solicitudCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes four keys in the order policy, branch, certificate and relative. This order differs
    ''' from consultar_Asegurados, so values must not be passed in that operation's order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_detalle_medicamentos_pendiente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_detalle_medicamentos_pendiente(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String) As clDetMecamentos()
        ' The packing order follows this signature, so a caller's mistaken order would send each
        ' value under the wrong element name.
        Dim results() As Object = Me.Invoke("consultar_detalle_medicamentos_pendiente", New Object() {pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente})
        Return CType(results(0),clDetMecamentos())
    End Function
    
    Public Overloads Sub consultar_detalle_medicamentos_pendienteAsync(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String)
        Me.consultar_detalle_medicamentos_pendienteAsync(pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same key order as the blocking function.
    ''' </summary>
    Public Overloads Sub consultar_detalle_medicamentos_pendienteAsync(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String, ByVal userState As Object)
        If (Me.consultar_detalle_medicamentos_pendienteOperationCompleted Is Nothing) Then
            Me.consultar_detalle_medicamentos_pendienteOperationCompleted = AddressOf Me.Onconsultar_detalle_medicamentos_pendienteOperationCompleted
        End If
        Me.InvokeAsync("consultar_detalle_medicamentos_pendiente", New Object() {pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente}, Me.consultar_detalle_medicamentos_pendienteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion to consultar_detalle_medicamentos_pendienteCompleted subscribers.
    ''' </summary>
    Private Sub Onconsultar_detalle_medicamentos_pendienteOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_detalle_medicamentos_pendienteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_detalle_medicamentos_pendienteCompleted(Me, New consultar_detalle_medicamentos_pendienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same four keys, in the same order, as the medication detail query, and returns a
    ''' clSolicitudDet array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_detalle_solicitudes_pendiente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_detalle_solicitudes_pendiente(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String) As clSolicitudDet()
        Dim results() As Object = Me.Invoke("consultar_detalle_solicitudes_pendiente", New Object() {pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente})
        Return CType(results(0),clSolicitudDet())
    End Function
    
    Public Overloads Sub consultar_detalle_solicitudes_pendienteAsync(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String)
        Me.consultar_detalle_solicitudes_pendienteAsync(pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same key order as the blocking function.
    ''' </summary>
    Public Overloads Sub consultar_detalle_solicitudes_pendienteAsync(ByVal pnro_poliza As String, ByVal pcod_suc As String, ByVal pnro_certificado As String, ByVal pnro_pariente As String, ByVal userState As Object)
        If (Me.consultar_detalle_solicitudes_pendienteOperationCompleted Is Nothing) Then
            Me.consultar_detalle_solicitudes_pendienteOperationCompleted = AddressOf Me.Onconsultar_detalle_solicitudes_pendienteOperationCompleted
        End If
        Me.InvokeAsync("consultar_detalle_solicitudes_pendiente", New Object() {pnro_poliza, pcod_suc, pnro_certificado, pnro_pariente}, Me.consultar_detalle_solicitudes_pendienteOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises consultar_detalle_solicitudes_pendienteCompleted with the completion data.
    ''' </summary>
    Private Sub Onconsultar_detalle_solicitudes_pendienteOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_detalle_solicitudes_pendienteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_detalle_solicitudes_pendienteCompleted(Me, New consultar_detalle_solicitudes_pendienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a code, a text and psn_hijo, all as strings, and returns a clIngresoMedicamento array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Ingresar_medicamentos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ingresar_medicamentos(ByVal pCodMedicamento As String, ByVal pTxtMedicamento As String, ByVal psn_hijo As String) As clIngresoMedicamento()
        Dim results() As Object = Me.Invoke("Ingresar_medicamentos", New Object() {pCodMedicamento, pTxtMedicamento, psn_hijo})
        Return CType(results(0),clIngresoMedicamento())
    End Function
    
    Public Overloads Sub Ingresar_medicamentosAsync(ByVal pCodMedicamento As String, ByVal pTxtMedicamento As String, ByVal psn_hijo As String)
        Me.Ingresar_medicamentosAsync(pCodMedicamento, pTxtMedicamento, psn_hijo, Nothing)
    End Sub
    
    ''' <summary>
    ''' Three values, fixed into the array when the call starts.
    ''' </summary>
    Public Overloads Sub Ingresar_medicamentosAsync(ByVal pCodMedicamento As String, ByVal pTxtMedicamento As String, ByVal psn_hijo As String, ByVal userState As Object)
        If (Me.Ingresar_medicamentosOperationCompleted Is Nothing) Then
            Me.Ingresar_medicamentosOperationCompleted = AddressOf Me.OnIngresar_medicamentosOperationCompleted
        End If
        Me.InvokeAsync("Ingresar_medicamentos", New Object() {pCodMedicamento, pTxtMedicamento, psn_hijo}, Me.Ingresar_medicamentosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion to Ingresar_medicamentosCompleted subscribers.
    ''' </summary>
    Private Sub OnIngresar_medicamentosOperationCompleted(ByVal arg As Object)
        If (Not (Me.Ingresar_medicamentosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Ingresar_medicamentosCompleted(Me, New Ingresar_medicamentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a claim number and an invoice number and returns a clanulacion array. The method name
    ''' keeps its spelling because Invoke and the SOAP action both depend on it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Actulizar_factura_reclamo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Actulizar_factura_reclamo(ByVal nro_reclamo As String, ByVal nro_factura As String) As clanulacion()
        ' The string passed to Invoke repeats the method's exact spelling, so correcting one
        ' without the other breaks the call.
        Dim results() As Object = Me.Invoke("Actulizar_factura_reclamo", New Object() {nro_reclamo, nro_factura})
        Return CType(results(0),clanulacion())
    End Function
    
    Public Overloads Sub Actulizar_factura_reclamoAsync(ByVal nro_reclamo As String, ByVal nro_factura As String)
        Me.Actulizar_factura_reclamoAsync(nro_reclamo, nro_factura, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same two values, in the same order.
    ''' </summary>
    Public Overloads Sub Actulizar_factura_reclamoAsync(ByVal nro_reclamo As String, ByVal nro_factura As String, ByVal userState As Object)
        If (Me.Actulizar_factura_reclamoOperationCompleted Is Nothing) Then
            Me.Actulizar_factura_reclamoOperationCompleted = AddressOf Me.OnActulizar_factura_reclamoOperationCompleted
        End If
        Me.InvokeAsync("Actulizar_factura_reclamo", New Object() {nro_reclamo, nro_factura}, Me.Actulizar_factura_reclamoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises Actulizar_factura_reclamoCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnActulizar_factura_reclamoOperationCompleted(ByVal arg As Object)
        If (Not (Me.Actulizar_factura_reclamoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Actulizar_factura_reclamoCompleted(Me, New Actulizar_factura_reclamoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends five strings and returns a clconsultaRM array. pFecha is plain text, so the date
    ''' format is whatever the caller supplies.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultar_vehiculos_RM", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function consultar_vehiculos_RM(ByVal pPlaca As String, ByVal pMotor As String, ByVal pChasis As String, ByVal pNro_identidad As String, ByVal pFecha As String) As clconsultaRM()
        ' Five arguments in signature order.
        Dim results() As Object = Me.Invoke("consultar_vehiculos_RM", New Object() {pPlaca, pMotor, pChasis, pNro_identidad, pFecha})
        Return CType(results(0),clconsultaRM())
    End Function
    
    Public Overloads Sub consultar_vehiculos_RMAsync(ByVal pPlaca As String, ByVal pMotor As String, ByVal pChasis As String, ByVal pNro_identidad As String, ByVal pFecha As String)
        Me.consultar_vehiculos_RMAsync(pPlaca, pMotor, pChasis, pNro_identidad, pFecha, Nothing)
    End Sub
    
    ''' <summary>
    ''' Fixes the five values into the array when the call starts.
    ''' </summary>
    Public Overloads Sub consultar_vehiculos_RMAsync(ByVal pPlaca As String, ByVal pMotor As String, ByVal pChasis As String, ByVal pNro_identidad As String, ByVal pFecha As String, ByVal userState As Object)
        If (Me.consultar_vehiculos_RMOperationCompleted Is Nothing) Then
            Me.consultar_vehiculos_RMOperationCompleted = AddressOf Me.Onconsultar_vehiculos_RMOperationCompleted
        End If
        Me.InvokeAsync("consultar_vehiculos_RM", New Object() {pPlaca, pMotor, pChasis, pNro_identidad, pFecha}, Me.consultar_vehiculos_RMOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion to consultar_vehiculos_RMCompleted subscribers.
    ''' </summary>
    Private Sub Onconsultar_vehiculos_RMOperationCompleted(ByVal arg As Object)
        If (Not (Me.consultar_vehiculos_RMCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent consultar_vehiculos_RMCompleted(Me, New consultar_vehiculos_RMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends eight strings, including the start and end of a numeric range as text, and returns a
    ''' clIngresoCAI array. No range check happens on this side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("credencialesValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Ingresar_enc_fiscal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ingresar_enc_fiscal(ByVal cai As String, ByVal stscai As String, ByVal feclimcai As String, ByVal establec As String, ByVal puntoemi As String, ByVal tipodoccai As String, ByVal numcaiini As String, ByVal numcaifin As String) As clIngresoCAI()
        ' Eight values in signature order. numcaiini and numcaifin must stay in that order.
        Dim results() As Object = Me.Invoke("Ingresar_enc_fiscal", New Object() {cai, stscai, feclimcai, establec, puntoemi, tipodoccai, numcaiini, numcaifin})
        Return CType(results(0),clIngresoCAI())
    End Function
    
    Public Overloads Sub Ingresar_enc_fiscalAsync(ByVal cai As String, ByVal stscai As String, ByVal feclimcai As String, ByVal establec As String, ByVal puntoemi As String, ByVal tipodoccai As String, ByVal numcaiini As String, ByVal numcaifin As String)
        Me.Ingresar_enc_fiscalAsync(cai, stscai, feclimcai, establec, puntoemi, tipodoccai, numcaiini, numcaifin, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same eight values, in the same order, as the blocking function.
    ''' </summary>
    Public Overloads Sub Ingresar_enc_fiscalAsync(ByVal cai As String, ByVal stscai As String, ByVal feclimcai As String, ByVal establec As String, ByVal puntoemi As String, ByVal tipodoccai As String, ByVal numcaiini As String, ByVal numcaifin As String, ByVal userState As Object)
        If (Me.Ingresar_enc_fiscalOperationCompleted Is Nothing) Then
            Me.Ingresar_enc_fiscalOperationCompleted = AddressOf Me.OnIngresar_enc_fiscalOperationCompleted
        End If
        Me.InvokeAsync("Ingresar_enc_fiscal", New Object() {cai, stscai, feclimcai, establec, puntoemi, tipodoccai, numcaiini, numcaifin}, Me.Ingresar_enc_fiscalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises Ingresar_enc_fiscalCompleted with the completion data.
    ''' </summary>
    Private Sub OnIngresar_enc_fiscalOperationCompleted(ByVal arg As Object)
        If (Not (Me.Ingresar_enc_fiscalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Ingresar_enc_fiscalCompleted(Me, New Ingresar_enc_fiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which cancels the pending Async call registered under this
    ''' userState. Calls started with the short overloads used Nothing as userState, so they cannot
    ''' be targeted this way.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Treats an endpoint as local when its host is named localhost, compared without regard to
    ''' case, and its port is 1024 or higher. Examples: localhost on port 8080 gives True. LocalHost
    ''' on port 80 gives False because 80 is below 1024. An https localhost address with no port
    ''' gives False because the implied port is 443. A numeric loopback address gives False because
    ''' only the name matches.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing and the String.Empty reference return False early, so the Uri constructor is
        ' never reached with them.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed url makes the Uri constructor throw UriFormatException, which
        ' propagates to the constructor or Url setter that called this function. A Uri without an
        ' explicit port reports the scheme default.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
