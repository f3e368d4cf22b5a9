''' <summary>
''' Stand-in for the WsLiquidacionGm SOAP service: an HttpListener on localhost that reads each
''' SOAP 1.1 request, calls the Servicio method of the operation's name with the request's
''' parameters, and writes its result back as the library reads it. Faults go back as HTTP 500.
''' </summary>
Public Class Servidor
    Implements IDisposable
    
    Private Const Ns As String = "http://tempuri.org/"
    
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    
    Private ReadOnly oyente As New HttpListener()
    
    Private ReadOnly servicio As New Servicio(Datos.Cargar())
    
    ''' <summary>
    ''' One serializer per operation, built on its first answer: a serializer with a root override is
    ''' not cached by XmlSerializer itself. Requests are answered on one thread, so no lock is needed.
    ''' </summary>
    Private ReadOnly serializadores As New Dictionary(Of String, XmlSerializer)
    
    Public Sub New(ByVal puerto As Integer)
        oyente.Prefixes.Add("http://localhost:" & puerto & "/")
        oyente.Start()
        Dim hilo As New Threading.Thread(AddressOf Atender)
        hilo.IsBackground = True
        hilo.Start()
    End Sub
    
    Private Sub Atender()
        Do
            Dim contexto As HttpListenerContext
            Try
                contexto = oyente.GetContext()
            Catch ex As Exception
                Return
            End Try
            Responder(contexto)
        Loop
    End Sub
    
    Private Sub Responder(ByVal contexto As HttpListenerContext)
        Dim respuesta As Byte()
        Try
            Dim sobre As New XmlDocument()
            sobre.Load(contexto.Request.InputStream)
            Dim nombres As New XmlNamespaceManager(sobre.NameTable)
            nombres.AddNamespace("soap", SoapNs)
            nombres.AddNamespace("t", Ns)
            Dim usuario = sobre.SelectSingleNode("/soap:Envelope/soap:Header/t:credenciales/t:usuario", nombres)
            If usuario Is Nothing OrElse usuario.InnerText = "" Then
                Throw New SoapException("Faltan las credenciales (usuario)", SoapException.ClientFaultCode)
            End If
            servicio.Usuario = usuario.InnerText
            respuesta = Ejecutar(sobre.SelectSingleNode("/soap:Envelope/soap:Body/*", nombres))
            contexto.Response.StatusCode = 200
        Catch ex As Exception
            Dim causa = If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)
            respuesta = Envolver(Sub(w)
                                     w.WriteStartElement("soap", "Fault", SoapNs)
                                     w.WriteElementString("faultcode", If(TypeOf causa Is SoapException, "soap:Client", "soap:Server"))
                                     w.WriteElementString("faultstring", causa.Message)
                                 End Sub)
            contexto.Response.StatusCode = 500
        End Try
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        Try
            contexto.Response.OutputStream.Write(respuesta, 0, respuesta.Length)
            contexto.Response.Close()
        Catch ex As Exception
            ' The caller has gone (a cancelled call): only this request ends.
            contexto.Response.Abort()
        End Try
    End Sub
    
    ''' <summary>
    ''' Parameters are read by name from the operation's child elements; a ByRef parameter is
    ''' also written back after the result, as the service does for Nro_pariente.
    ''' </summary>
    Private Function Ejecutar(ByVal operacion As XmlNode) As Byte()
        Dim metodo = GetType(Servicio).GetMethod(operacion.LocalName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
        If metodo Is Nothing Then
            Throw New SoapException("Operacion desconocida: " & operacion.LocalName, SoapException.ClientFaultCode)
        End If
        Dim parametros = metodo.GetParameters()
        Dim argumentos(parametros.Length - 1) As Object
        For i = 0 To parametros.Length - 1
            Dim valor = operacion.SelectSingleNode("*[local-name()='" & parametros(i).Name & "']")
            Dim texto = If(valor Is Nothing, "", valor.InnerText)
            Dim tipo = parametros(i).ParameterType
            If tipo Is GetType(Byte()) Then
                argumentos(i) = Convert.FromBase64String(texto)
            Else
                argumentos(i) = Convert.ChangeType(texto, If(tipo.IsByRef, tipo.GetElementType(), tipo), CultureInfo.InvariantCulture)
            End If
        Next
        Dim resultado = metodo.Invoke(servicio, argumentos)
        Return Envolver(Sub(w)
                            w.WriteStartElement(operacion.LocalName & "Response", Ns)
                            Dim serializador As XmlSerializer = Nothing
                            If Not serializadores.TryGetValue(operacion.LocalName, serializador) Then
                                serializador = New XmlSerializer(resultado.GetType(), New XmlRootAttribute(operacion.LocalName & "Result") With {.Namespace = Ns})
                                serializadores.Add(operacion.LocalName, serializador)
                            End If
                            serializador.Serialize(w, resultado)
                            For i = 0 To parametros.Length - 1
                                If parametros(i).ParameterType.IsByRef Then w.WriteElementString(parametros(i).Name, Ns, CStr(argumentos(i)))
                            Next
                        End Sub)
    End Function
    
    Private Shared Function Envolver(ByVal cuerpo As Action(Of XmlWriter)) As Byte()
        Dim memoria As New MemoryStream()
        Using w = XmlWriter.Create(memoria)
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("soap", "Body", SoapNs)
            cuerpo(w)
            w.WriteEndDocument()
        End Using
        Return memoria.ToArray()
    End Function
    
    Public Sub Dispose() Implements IDisposable.Dispose
        oyente.Close()
    End Sub
End Class
