Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Header object sent with requests: inheriting SoapHeader lets a proxy member of this type go into
''' the SOAP header, and XmlRoot with IsNullable false means a Nothing header is not written as an
''' xsi:nil element. Every property has both Get and Set because XmlSerializer maps only public
''' members it can read and write; removing a setter would drop that element from the header. The
''' Serializable, DebuggerStepThrough and DesignerCategory attributes repeated on every class here
''' affect runtime formatters, debugger stepping and designer handling, not the XML shape.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
Public Class credenciales
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Nothing until set; a Nothing string is left out of the serialized header instead of being
    ''' sent as an empty element.
    ''' </summary>
    Private usuarioField As String
    
    ''' <summary>
    ''' Kept and written exactly as assigned; this class does no encoding or checking of the value
    ''' before it goes into the header.
    ''' </summary>
    Private claveField As String
    
    ''' <summary>
    ''' Integer is a value type, so it is never Nothing: an unset header carries 0 and the
    ''' serializer still writes the element, e.g. &lt;publicacion&gt;0&lt;/publicacion&gt;, so the
    ''' receiver cannot tell an unset value from an explicit 0.
    ''' </summary>
    Private publicacionField As Integer
    
    ''' <summary>
    ''' Holds attributes on the header element that no other member maps; Nothing when there are
    ''' none.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    Public Property usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set
            Me.usuarioField = value
        End Set
    End Property
    
    Public Property clave() As String
        Get
            Return Me.claveField
        End Get
        Set
            Me.claveField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Changing this to a nullable or String type would change what is written when it is unset,
    ''' since only value types force the element to appear.
    ''' </summary>
    Public Property publicacion() As Integer
        Get
            Return Me.publicacionField
        End Get
        Set
            Me.publicacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAnyAttribute makes the serializer gather unmatched attributes of the header element here
    ''' on read and write them back on output, so extra attributes survive a round trip instead of
    ''' being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
        End Set
    End Property
End Class

''' <summary>
''' Response body for Ingresar_enc_fiscal, as Ingresar_enc_fiscalCompletedEventArgs.Result shows. It
''' holds only cod_error and mensaje, so everything the operation reports in the body comes through
''' those two strings. With no XmlRoot, the element name comes from where the object appears in the
''' message, not from this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clIngresoCAI
    
    ''' <summary>
    ''' A String, so the serializer does no numeric parsing: a code of 0 arrives as the text "0",
    ''' and any comparison is textual unless the caller converts it first.
    ''' </summary>
    Private cod_errorField As String
    
    ''' <summary>
    ''' Arrives as body data, so a call can complete with no Error and still carry text here;
    ''' callers read it themselves.
    ''' </summary>
    Private mensajeField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
End Class

''' <summary>
''' Flat row returned in an array by consultar_vehiculos_RM. It pairs cod_error and mensaje with 30
''' more String fields, so the status pair repeats in every row instead of appearing once per
''' response. Because every member is a String, including the dates, phone numbers and model year,
''' the serializer accepts any text and all parsing is left to the caller.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clconsultaRM
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    ''' <summary>
    ''' The property name, not this field name, becomes the XML element name, so only renaming the
    ''' property changes what the serializer matches.
    ''' </summary>
    Private id_pvField As String
    
    Private cod_itemField As String
    
    Private nro_polField As String
    
    Private cod_sucField As String
    
    Private cod_ramoField As String
    
    Private nopolizaField As String
    
    Private nopolizatitularField As String
    
    Private contratanteField As String
    
    Private nombreField As String
    
    Private txt_apellido1Field As String
    
    Private txt_apellido2Field As String
    
    ''' <summary>
    ''' A date held as text; no format is applied here, so whatever the service sends is kept as is
    ''' and the caller must parse it with the format the service uses.
    ''' </summary>
    Private fec_vig_desdeField As String
    
    ''' <summary>
    ''' Paired with fec_vig_desde; comparing the two as strings only orders them correctly when both
    ''' use the same fixed-width, year-first layout.
    ''' </summary>
    Private fec_vig_hastaField As String
    
    Private telefono1Field As String
    
    Private telefono2Field As String
    
    Private identidadField As String
    
    Private estatusField As String
    
    Private txt_tipo_asegField As String
    
    Private marcaField As String
    
    Private submarcaField As String
    
    Private modeloField As String
    
    Private colorField As String
    
    Private placaField As String
    
    ''' <summary>
    ''' A String rather than an Integer, so an empty element yields an empty string instead of the
    ''' deserialization failure a blank Integer element would cause.
    ''' </summary>
    Private aaaa_modeloField As String
    
    Private motorField As String
    
    Private serieField As String
    
    Private chasisField As String
    
    Private tipo_vehField As String
    
    Private id_personaField As String
    
    ''' <summary>
    ''' A second date-like text field with no link to fec_vig_desde or fec_vig_hasta in this class.
    ''' </summary>
    Private fechaField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property id_pv() As String
        Get
            Return Me.id_pvField
        End Get
        Set
            Me.id_pvField = value
        End Set
    End Property
    
    Public Property cod_item() As String
        Get
            Return Me.cod_itemField
        End Get
        Set
            Me.cod_itemField = value
        End Set
    End Property
    
    Public Property nro_pol() As String
        Get
            Return Me.nro_polField
        End Get
        Set
            Me.nro_polField = value
        End Set
    End Property
    
    Public Property cod_suc() As String
        Get
            Return Me.cod_sucField
        End Get
        Set
            Me.cod_sucField = value
        End Set
    End Property
    
    Public Property cod_ramo() As String
        Get
            Return Me.cod_ramoField
        End Get
        Set
            Me.cod_ramoField = value
        End Set
    End Property
    
    Public Property nopoliza() As String
        Get
            Return Me.nopolizaField
        End Get
        Set
            Me.nopolizaField = value
        End Set
    End Property
    
    Public Property nopolizatitular() As String
        Get
            Return Me.nopolizatitularField
        End Get
        Set
            Me.nopolizatitularField = value
        End Set
    End Property
    
    Public Property contratante() As String
        Get
            Return Me.contratanteField
        End Get
        Set
            Me.contratanteField = value
        End Set
    End Property
    
    Public Property nombre() As String
        Get
            Return Me.nombreField
        End Get
        Set
            Me.nombreField = value
        End Set
    End Property
    
    Public Property txt_apellido1() As String
        Get
            Return Me.txt_apellido1Field
        End Get
        Set
            Me.txt_apellido1Field = value
        End Set
    End Property
    
    Public Property txt_apellido2() As String
        Get
            Return Me.txt_apellido2Field
        End Get
        Set
            Me.txt_apellido2Field = value
        End Set
    End Property
    
    Public Property fec_vig_desde() As String
        Get
            Return Me.fec_vig_desdeField
        End Get
        Set
            Me.fec_vig_desdeField = value
        End Set
    End Property
    
    Public Property fec_vig_hasta() As String
        Get
            Return Me.fec_vig_hastaField
        End Get
        Set
            Me.fec_vig_hastaField = value
        End Set
    End Property
    
    Public Property telefono1() As String
        Get
            Return Me.telefono1Field
        End Get
        Set
            Me.telefono1Field = value
        End Set
    End Property
    
    Public Property telefono2() As String
        Get
            Return Me.telefono2Field
        End Get
        Set
            Me.telefono2Field = value
        End Set
    End Property
    
    Public Property identidad() As String
        Get
            Return Me.identidadField
        End Get
        Set
            Me.identidadField = value
        End Set
    End Property
    
    Public Property estatus() As String
        Get
            Return Me.estatusField
        End Get
        Set
            Me.estatusField = value
        End Set
    End Property
    
    Public Property txt_tipo_aseg() As String
        Get
            Return Me.txt_tipo_asegField
        End Get
        Set
            Me.txt_tipo_asegField = value
        End Set
    End Property
    
    Public Property marca() As String
        Get
            Return Me.marcaField
        End Get
        Set
            Me.marcaField = value
        End Set
    End Property
    
    Public Property submarca() As String
        Get
            Return Me.submarcaField
        End Get
        Set
            Me.submarcaField = value
        End Set
    End Property
    
    Public Property modelo() As String
        Get
            Return Me.modeloField
        End Get
        Set
            Me.modeloField = value
        End Set
    End Property
    
    Public Property color() As String
        Get
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
        End Set
    End Property
    
    Public Property placa() As String
        Get
            Return Me.placaField
        End Get
        Set
            Me.placaField = value
        End Set
    End Property
    
    Public Property aaaa_modelo() As String
        Get
            Return Me.aaaa_modeloField
        End Get
        Set
            Me.aaaa_modeloField = value
        End Set
    End Property
    
    Public Property motor() As String
        Get
            Return Me.motorField
        End Get
        Set
            Me.motorField = value
        End Set
    End Property
    
    Public Property serie() As String
        Get
            Return Me.serieField
        End Get
        Set
            Me.serieField = value
        End Set
    End Property
    
    Public Property chasis() As String
        Get
            Return Me.chasisField
        End Get
        Set
            Me.chasisField = value
        End Set
    End Property
    
    Public Property tipo_veh() As String
        Get
            Return Me.tipo_vehField
        End Get
        Set
            Me.tipo_vehField = value
        End Set
    End Property
    
    Public Property id_persona() As String
        Get
            Return Me.id_personaField
        End Get
        Set
            Me.id_personaField = value
        End Set
    End Property
    
    Public Property fecha() As String
        Get
            Return Me.fechaField
        End Get
        Set
            Me.fechaField = value
        End Set
    End Property
End Class

''' <summary>
''' Response body for Ingresar_medicamentos. It has the same two-field shape as clIngresoCAI and
''' clanulacion but is a separate type, so the three are not interchangeable in code even though
''' their XML looks alike.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clIngresoMedicamento
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
End Class

''' <summary>
''' Detail row carried inside clSolicitudDet.detsolicitud. It has no cod_error or mensaje of its
''' own, so status for a set of these lives on the enclosing clSolicitudDet. All ten fields are
''' strings, dates included.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class cldetsolicitudes
    
    Private nro_solicitudField As String
    
    Private nro_polField As String
    
    Private nro_asegField As String
    
    Private nro_parienteField As String
    
    ''' <summary>
    ''' A single String here, while clDiagnosticos has a property of the same name holding an array
    ''' of clDetDiagnostico; the shared name maps to different XML shapes in the two types.
    ''' </summary>
    Private diagnosticoField As String
    
    ''' <summary>
    ''' Dates here are text and go through the serializer unchanged; any date arithmetic needs
    ''' explicit parsing.
    ''' </summary>
    Private fec_ingresoField As String
    
    Private fec_autorizacionField As String
    
    Private usuario_autorizoField As String
    
    Private estadoField As String
    
    Private observacionesField As String
    
    Public Property nro_solicitud() As String
        Get
            Return Me.nro_solicitudField
        End Get
        Set
            Me.nro_solicitudField = value
        End Set
    End Property
    
    Public Property nro_pol() As String
        Get
            Return Me.nro_polField
        End Get
        Set
            Me.nro_polField = value
        End Set
    End Property
    
    Public Property nro_aseg() As String
        Get
            Return Me.nro_asegField
        End Get
        Set
            Me.nro_asegField = value
        End Set
    End Property
    
    Public Property nro_pariente() As String
        Get
            Return Me.nro_parienteField
        End Get
        Set
            Me.nro_parienteField = value
        End Set
    End Property
    
    Public Property diagnostico() As String
        Get
            Return Me.diagnosticoField
        End Get
        Set
            Me.diagnosticoField = value
        End Set
    End Property
    
    Public Property fec_ingreso() As String
        Get
            Return Me.fec_ingresoField
        End Get
        Set
            Me.fec_ingresoField = value
        End Set
    End Property
    
    Public Property fec_autorizacion() As String
        Get
            Return Me.fec_autorizacionField
        End Get
        Set
            Me.fec_autorizacionField = value
        End Set
    End Property
    
    Public Property usuario_autorizo() As String
        Get
            Return Me.usuario_autorizoField
        End Get
        Set
            Me.usuario_autorizoField = value
        End Set
    End Property
    
    Public Property estado() As String
        Get
            Return Me.estadoField
        End Get
        Set
            Me.estadoField = value
        End Set
    End Property
    
    Public Property observaciones() As String
        Get
            Return Me.observacionesField
        End Get
        Set
            Me.observacionesField = value
        End Set
    End Property
End Class

''' <summary>
''' Response unit for consultar_detalle_solicitudes_pendiente, which returns an array of these, each
''' with its own status pair and its own nested array of cldetsolicitudes. A caller therefore walks
''' two levels: a result of Length 2 whose first item holds 3 details and whose second holds none
''' gives 3 rows in all.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clSolicitudDet
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    ''' <summary>
    ''' Serialized as a detsolicitud wrapper element with one child per item, the children named
    ''' after the item type. A missing wrapper leaves Nothing while an empty wrapper gives a
    ''' zero-length array, so test for Nothing before reading Length.
    ''' </summary>
    Private detsolicitudField() As cldetsolicitudes
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored array itself, so changes made through the returned reference show up in
    ''' this object.
    ''' </summary>
    Public Property detsolicitud() As cldetsolicitudes()
        Get
            Return Me.detsolicitudField
        End Get
        Set
            Me.detsolicitudField = value
        End Set
    End Property
End Class

''' <summary>
''' Shared response type for three operations, Anular_reclamo, Anular_solicitud and
''' Actulizar_factura_reclamo, as their CompletedEventArgs classes show; changing a member here
''' changes the contract of all three at once.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clanulacion
    
    ''' <summary>
    ''' Filled from the body of whichever of the three calls produced this object; the object itself
    ''' does not record which call that was.
    ''' </summary>
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by consultar_reembolso. It holds the status pair plus ten p-prefixed
''' fields. Nine are String and pass through untouched, while pDedCobrado is a Double parsed by the
''' serializer, so it is the only member that can fail deserialization or quietly default to 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clConsultaReembolso
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Private pLimDeducibleField As String
    
    ''' <summary>
    ''' Double defaults to 0, so a response that omits this element reads as 0.0, the same as an
    ''' explicit zero. A value such as 1250.75 is parsed with XML number rules, so a comma decimal
    ''' such as "1250,75" would throw during deserialization and reach the caller as the call's
    ''' Error.
    ''' </summary>
    Private pDedCobradoField As Double
    
    Private pNoElegiblesField As String
    
    Private pReembolsoField As String
    
    Private pDescuentoField As String
    
    Private pPagoPresField As String
    
    Private pParticipacion_asegField As String
    
    Private pDedCubiertoField As String
    
    Private pCoasReembolsoField As String
    
    ''' <summary>
    ''' Kept as text; a value such as "80" stays the string "80", and the caller decides how to
    ''' interpret it.
    ''' </summary>
    Private pPorcReembolsoField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property pLimDeducible() As String
        Get
            Return Me.pLimDeducibleField
        End Get
        Set
            Me.pLimDeducibleField = value
        End Set
    End Property
    
    Public Property pDedCobrado() As Double
        Get
            Return Me.pDedCobradoField
        End Get
        Set
            Me.pDedCobradoField = value
        End Set
    End Property
    
    Public Property pNoElegibles() As String
        Get
            Return Me.pNoElegiblesField
        End Get
        Set
            Me.pNoElegiblesField = value
        End Set
    End Property
    
    Public Property pReembolso() As String
        Get
            Return Me.pReembolsoField
        End Get
        Set
            Me.pReembolsoField = value
        End Set
    End Property
    
    Public Property pDescuento() As String
        Get
            Return Me.pDescuentoField
        End Get
        Set
            Me.pDescuentoField = value
        End Set
    End Property
    
    Public Property pPagoPres() As String
        Get
            Return Me.pPagoPresField
        End Get
        Set
            Me.pPagoPresField = value
        End Set
    End Property
    
    Public Property pParticipacion_aseg() As String
        Get
            Return Me.pParticipacion_asegField
        End Get
        Set
            Me.pParticipacion_asegField = value
        End Set
    End Property
    
    Public Property pDedCubierto() As String
        Get
            Return Me.pDedCubiertoField
        End Get
        Set
            Me.pDedCubiertoField = value
        End Set
    End Property
    
    Public Property pCoasReembolso() As String
        Get
            Return Me.pCoasReembolsoField
        End Get
        Set
            Me.pCoasReembolsoField = value
        End Set
    End Property
    
    Public Property pPorcReembolso() As String
        Get
            Return Me.pPorcReembolsoField
        End Get
        Set
            Me.pPorcReembolsoField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned by creaReclamo. It shares eleven of its twelve members by name and type with
''' clConsultaReembolso, replacing pPorcReembolso with pNroStro, and declares them in a different
''' order. With no common base type, moving data between the two classes must be done property by
''' property.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clReclamos
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Private pLimDeducibleField As String
    
    Private pDedCubiertoField As String
    
    ''' <summary>
    ''' Same Double rule as in clConsultaReembolso: an omitted element leaves 0, and unparseable
    ''' text fails the whole call.
    ''' </summary>
    Private pDedCobradoField As Double
    
    Private pNoElegiblesField As String
    
    Private pReembolsoField As String
    
    Private pDescuentoField As String
    
    Private pPagoPresField As String
    
    ''' <summary>
    ''' The only member without a counterpart in clConsultaReembolso. As a String it keeps the text
    ''' exactly, leading zeros included, so "000123" stays six characters.
    ''' </summary>
    Private pNroStroField As String
    
    Private pParticipacion_asegField As String
    
    Private pCoasReembolsoField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property pLimDeducible() As String
        Get
            Return Me.pLimDeducibleField
        End Get
        Set
            Me.pLimDeducibleField = value
        End Set
    End Property
    
    Public Property pDedCubierto() As String
        Get
            Return Me.pDedCubiertoField
        End Get
        Set
            Me.pDedCubiertoField = value
        End Set
    End Property
    
    Public Property pDedCobrado() As Double
        Get
            Return Me.pDedCobradoField
        End Get
        Set
            Me.pDedCobradoField = value
        End Set
    End Property
    
    Public Property pNoElegibles() As String
        Get
            Return Me.pNoElegiblesField
        End Get
        Set
            Me.pNoElegiblesField = value
        End Set
    End Property
    
    Public Property pReembolso() As String
        Get
            Return Me.pReembolsoField
        End Get
        Set
            Me.pReembolsoField = value
        End Set
    End Property
    
    Public Property pDescuento() As String
        Get
            Return Me.pDescuentoField
        End Get
        Set
            Me.pDescuentoField = value
        End Set
    End Property
    
    Public Property pPagoPres() As String
        Get
            Return Me.pPagoPresField
        End Get
        Set
            Me.pPagoPresField = value
        End Set
    End Property
    
    Public Property pNroStro() As String
        Get
            Return Me.pNroStroField
        End Get
        Set
            Me.pNroStroField = value
        End Set
    End Property
    
    Public Property pParticipacion_aseg() As String
        Get
            Return Me.pParticipacion_asegField
        End Get
        Set
            Me.pParticipacion_asegField = value
        End Set
    End Property
    
    Public Property pCoasReembolso() As String
        Get
            Return Me.pCoasReembolsoField
        End Get
        Set
            Me.pCoasReembolsoField = value
        End Set
    End Property
End Class

''' <summary>
''' Item type of clMedicos.medicos: a code and a text per entry, both strings, so a code such as
''' "007" keeps its leading zeros.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clDetMedicos
    
    Private cod_medicoField As String
    
    Private txt_medicoField As String
    
    Public Property cod_medico() As String
        Get
            Return Me.cod_medicoField
        End Get
        Set
            Me.cod_medicoField = value
        End Set
    End Property
    
    Public Property txt_medico() As String
        Get
            Return Me.txt_medicoField
        End Get
        Set
            Me.txt_medicoField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by Consultar_Medicos. Each element pairs its own status with its own
''' medicos list, so checking only the first element's cod_error can miss what later elements
''' report.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clMedicos
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    ''' <summary>
    ''' Written as a medicos wrapper with clDetMedicos children; Nothing when the wrapper is absent,
    ''' zero-length when it is present but empty.
    ''' </summary>
    Private medicosField() As clDetMedicos
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property medicos() As clDetMedicos()
        Get
            Return Me.medicosField
        End Get
        Set
            Me.medicosField = value
        End Set
    End Property
End Class

''' <summary>
''' Item type of clDiagnosticos.diagnostico. The property names codDiagnos and txtDiagnos are the
''' XML element names, so renaming either changes what the serializer looks for and leaves that
''' member Nothing on read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clDetDiagnostico
    
    Private codDiagnosField As String
    
    Private txtDiagnosField As String
    
    Public Property codDiagnos() As String
        Get
            Return Me.codDiagnosField
        End Get
        Set
            Me.codDiagnosField = value
        End Set
    End Property
    
    Public Property txtDiagnos() As String
        Get
            Return Me.txtDiagnosField
        End Get
        Set
            Me.txtDiagnosField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by Consultar_Diagnosticos; each element's diagnostico array carries the
''' clDetDiagnostico rows, and its cod_error and mensaje describe that element only.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clDiagnosticos
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    ''' <summary>
    ''' Child elements use the type name clDetDiagnostico taken from that class's XmlType, so
    ''' renaming the class changes the XML expected here.
    ''' </summary>
    Private diagnosticoField() As clDetDiagnostico
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property diagnostico() As clDetDiagnostico()
        Get
            Return Me.diagnosticoField
        End Get
        Set
            Me.diagnosticoField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by Ingresar_Solicitudes, whose completion data also carries a second output
''' beside this result; it holds the status pair plus three further strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clsolicitud
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Private cod_estadoField As String
    
    Private cod_solicitudField As String
    
    Private cod_usuarioField As String
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property cod_estado() As String
        Get
            Return Me.cod_estadoField
        End Get
        Set
            Me.cod_estadoField = value
        End Set
    End Property
    
    Public Property cod_solicitud() As String
        Get
            Return Me.cod_solicitudField
        End Get
        Set
            Me.cod_solicitudField = value
        End Set
    End Property
    
    Public Property cod_usuario() As String
        Get
            Return Me.cod_usuarioField
        End Get
        Set
            Me.cod_usuarioField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by consultar_solicitudes. Beside the status pair and four strings it nests
''' a detmedicamento array of clDetMecamentos, the same item type clPoliza uses and
''' consultar_detalle_medicamentos_pendiente returns directly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clConsultaSolicitud
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Private cod_estadoField As String
    
    Private txt_descField As String
    
    Private fec_autorizacionField As String
    
    Private cod_usuarioField As String
    
    ''' <summary>
    ''' Item elements take their name from the XmlType of clDetMecamentos, which has no explicit
    ''' name and so uses the class name; renaming that class changes the XML this array expects.
    ''' </summary>
    Private detmedicamentoField() As clDetMecamentos
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property cod_estado() As String
        Get
            Return Me.cod_estadoField
        End Get
        Set
            Me.cod_estadoField = value
        End Set
    End Property
    
    Public Property txt_desc() As String
        Get
            Return Me.txt_descField
        End Get
        Set
            Me.txt_descField = value
        End Set
    End Property
    
    Public Property fec_autorizacion() As String
        Get
            Return Me.fec_autorizacionField
        End Get
        Set
            Me.fec_autorizacionField = value
        End Set
    End Property
    
    Public Property cod_usuario() As String
        Get
            Return Me.cod_usuarioField
        End Get
        Set
            Me.cod_usuarioField = value
        End Set
    End Property
    
    Public Property detmedicamento() As clDetMecamentos()
        Get
            Return Me.detmedicamentoField
        End Get
        Set
            Me.detmedicamentoField = value
        End Set
    End Property
End Class

''' <summary>
''' Used in three places: as the items of clConsultaSolicitud.detmedicamento, as the items of
''' clPoliza.detalle_medicamento_autorizado, and as the entire result of
''' consultar_detalle_medicamentos_pendiente. All fourteen of its fields are strings, quantities and
''' dates included.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clDetMecamentos
    
    Private cod_solicitudField As String
    
    Private cod_medicamentoField As String
    
    Private txt_medicamentoField As String
    
    Private nro_cuotaField As String
    
    ''' <summary>
    ''' Both cod_estado and estado are kept side by side as separate strings; nothing in this class
    ''' keeps them consistent with each other.
    ''' </summary>
    Private cod_estadoField As String
    
    Private estadoField As String
    
    Private observacionField As String
    
    ''' <summary>
    ''' Start and end dates are independent strings; nothing here checks that fec_inicio comes
    ''' before fec_tope.
    ''' </summary>
    Private fec_inicioField As String
    
    Private fec_topeField As String
    
    ''' <summary>
    ''' Quantities arrive as text, so arithmetic needs explicit conversion; compared as strings,
    ''' "10" sorts before "9", so convert before comparing or summing.
    ''' </summary>
    Private cantidad_recetadaField As String
    
    Private cantidad_mesField As String
    
    ''' <summary>
    ''' Has no enforced relation to cantidad_recetada or cantidad_mes here; any check that one stays
    ''' within another is the caller's job after converting them.
    ''' </summary>
    Private cantidad_aprobadaField As String
    
    Private cod_diagnosticoField As String
    
    Private txt_diagnosticoField As String
    
    Public Property cod_solicitud() As String
        Get
            Return Me.cod_solicitudField
        End Get
        Set
            Me.cod_solicitudField = value
        End Set
    End Property
    
    Public Property cod_medicamento() As String
        Get
            Return Me.cod_medicamentoField
        End Get
        Set
            Me.cod_medicamentoField = value
        End Set
    End Property
    
    Public Property txt_medicamento() As String
        Get
            Return Me.txt_medicamentoField
        End Get
        Set
            Me.txt_medicamentoField = value
        End Set
    End Property
    
    Public Property nro_cuota() As String
        Get
            Return Me.nro_cuotaField
        End Get
        Set
            Me.nro_cuotaField = value
        End Set
    End Property
    
    Public Property cod_estado() As String
        Get
            Return Me.cod_estadoField
        End Get
        Set
            Me.cod_estadoField = value
        End Set
    End Property
    
    Public Property estado() As String
        Get
            Return Me.estadoField
        End Get
        Set
            Me.estadoField = value
        End Set
    End Property
    
    Public Property observacion() As String
        Get
            Return Me.observacionField
        End Get
        Set
            Me.observacionField = value
        End Set
    End Property
    
    Public Property fec_inicio() As String
        Get
            Return Me.fec_inicioField
        End Get
        Set
            Me.fec_inicioField = value
        End Set
    End Property
    
    Public Property fec_tope() As String
        Get
            Return Me.fec_topeField
        End Get
        Set
            Me.fec_topeField = value
        End Set
    End Property
    
    Public Property cantidad_recetada() As String
        Get
            Return Me.cantidad_recetadaField
        End Get
        Set
            Me.cantidad_recetadaField = value
        End Set
    End Property
    
    Public Property cantidad_mes() As String
        Get
            Return Me.cantidad_mesField
        End Get
        Set
            Me.cantidad_mesField = value
        End Set
    End Property
    
    Public Property cantidad_aprobada() As String
        Get
            Return Me.cantidad_aprobadaField
        End Get
        Set
            Me.cantidad_aprobadaField = value
        End Set
    End Property
    
    Public Property cod_diagnostico() As String
        Get
            Return Me.cod_diagnosticoField
        End Get
        Set
            Me.cod_diagnosticoField = value
        End Set
    End Property
    
    Public Property txt_diagnostico() As String
        Get
            Return Me.txt_diagnosticoField
        End Get
        Set
            Me.txt_diagnosticoField = value
        End Set
    End Property
End Class

''' <summary>
''' Item type of clPoliza.asegurado. Several property names differ in case from their backing
''' fields, e.g. Nro_Certificado over nro_CertificadoField and Nombre_asegurado over
''' nombre_aseguradoField. Only the property name reaches the XML, and XML names are case-sensitive,
''' so an element spelled nro_Certificado would not bind to Nro_Certificado.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clAsegurados
    
    Private nro_CertificadoField As String
    
    Private nro_AseguradoField As String
    
    Private nro_ParienteField As String
    
    Private nombre_aseguradoField As String
    
    Private fecha_altaField As String
    
    ''' <summary>
    ''' A String, not a Boolean, so no Boolean parsing happens; whatever text the service sends is
    ''' kept verbatim.
    ''' </summary>
    Private activoField As String
    
    ''' <summary>
    ''' Kept as text even though it is compared or computed with numerically elsewhere in most uses;
    ''' convert before any range check.
    ''' </summary>
    Private edadField As String
    
    ''' <summary>
    ''' Text, so a blank element yields an empty string rather than 0; code that sums these values
    ''' must handle "" explicitly.
    ''' </summary>
    Private saldo_deducibleField As String
    
    Private correoField As String
    
    Private parienteField As String
    
    Private id_personaField As String
    
    Private plan_porsaludField As String
    
    Private identidadField As String
    
    Private pre_existenciaField As String
    
    Public Property Nro_Certificado() As String
        Get
            Return Me.nro_CertificadoField
        End Get
        Set
            Me.nro_CertificadoField = value
        End Set
    End Property
    
    Public Property Nro_Asegurado() As String
        Get
            Return Me.nro_AseguradoField
        End Get
        Set
            Me.nro_AseguradoField = value
        End Set
    End Property
    
    Public Property Nro_Pariente() As String
        Get
            Return Me.nro_ParienteField
        End Get
        Set
            Me.nro_ParienteField = value
        End Set
    End Property
    
    Public Property Nombre_asegurado() As String
        Get
            Return Me.nombre_aseguradoField
        End Get
        Set
            Me.nombre_aseguradoField = value
        End Set
    End Property
    
    Public Property fecha_alta() As String
        Get
            Return Me.fecha_altaField
        End Get
        Set
            Me.fecha_altaField = value
        End Set
    End Property
    
    Public Property activo() As String
        Get
            Return Me.activoField
        End Get
        Set
            Me.activoField = value
        End Set
    End Property
    
    Public Property edad() As String
        Get
            Return Me.edadField
        End Get
        Set
            Me.edadField = value
        End Set
    End Property
    
    Public Property saldo_deducible() As String
        Get
            Return Me.saldo_deducibleField
        End Get
        Set
            Me.saldo_deducibleField = value
        End Set
    End Property
    
    Public Property correo() As String
        Get
            Return Me.correoField
        End Get
        Set
            Me.correoField = value
        End Set
    End Property
    
    Public Property pariente() As String
        Get
            Return Me.parienteField
        End Get
        Set
            Me.parienteField = value
        End Set
    End Property
    
    Public Property id_persona() As String
        Get
            Return Me.id_personaField
        End Get
        Set
            Me.id_personaField = value
        End Set
    End Property
    
    Public Property plan_porsalud() As String
        Get
            Return Me.plan_porsaludField
        End Get
        Set
            Me.plan_porsaludField = value
        End Set
    End Property
    
    Public Property identidad() As String
        Get
            Return Me.identidadField
        End Get
        Set
            Me.identidadField = value
        End Set
    End Property
    
    Public Property pre_existencia() As String
        Get
            Return Me.pre_existenciaField
        End Get
        Set
            Me.pre_existenciaField = value
        End Set
    End Property
End Class

''' <summary>
''' Returned as an array by consultar_Asegurados and the deepest response here: each element has the
''' status pair, eleven strings and two nested arrays, asegurado of clAsegurados and
''' detalle_medicamento_autorizado of clDetMecamentos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Class clPoliza
    
    Private cod_errorField As String
    
    Private mensajeField As String
    
    Private cod_sucursalField As String
    
    Private sucursalField As String
    
    Private polizaField As String
    
    Private productoField As String
    
    Private empresaField As String
    
    Private vigencia_desdeField As String
    
    Private vigencia_hastaField As String
    
    Private tipo_vigenciaField As String
    
    ''' <summary>
    ''' A String, so any text the service sends is kept verbatim; no Boolean parsing is done.
    ''' </summary>
    Private poliza_canceladaField As String
    
    Private reqAdminField As String
    
    Private beneficio_redField As String
    
    ''' <summary>
    ''' Each clPoliza carries its own list; a result of two elements with 3 and 1 entries here
    ''' yields 4 clAsegurados in all, and either list may be Nothing.
    ''' </summary>
    Private aseguradoField() As clAsegurados
    
    ''' <summary>
    ''' Independent of asegurado; the two arrays are filled separately, and nothing in this class
    ''' links an item in one to an item in the other.
    ''' </summary>
    Private detalle_medicamento_autorizadoField() As clDetMecamentos
    
    Public Property cod_error() As String
        Get
            Return Me.cod_errorField
        End Get
        Set
            Me.cod_errorField = value
        End Set
    End Property
    
    Public Property mensaje() As String
        Get
            Return Me.mensajeField
        End Get
        Set
            Me.mensajeField = value
        End Set
    End Property
    
    Public Property cod_sucursal() As String
        Get
            Return Me.cod_sucursalField
        End Get
        Set
            Me.cod_sucursalField = value
        End Set
    End Property
    
    Public Property sucursal() As String
        Get
            Return Me.sucursalField
        End Get
        Set
            Me.sucursalField = value
        End Set
    End Property
    
    Public Property poliza() As String
        Get
            Return Me.polizaField
        End Get
        Set
            Me.polizaField = value
        End Set
    End Property
    
    Public Property producto() As String
        Get
            Return Me.productoField
        End Get
        Set
            Me.productoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is Empresa with a capital E, taken from this property and not from
    ''' empresaField.
    ''' </summary>
    Public Property Empresa() As String
        Get
            Return Me.empresaField
        End Get
        Set
            Me.empresaField = value
        End Set
    End Property
    
    Public Property vigencia_desde() As String
        Get
            Return Me.vigencia_desdeField
        End Get
        Set
            Me.vigencia_desdeField = value
        End Set
    End Property
    
    Public Property vigencia_hasta() As String
        Get
            Return Me.vigencia_hastaField
        End Get
        Set
            Me.vigencia_hastaField = value
        End Set
    End Property
    
    Public Property tipo_vigencia() As String
        Get
            Return Me.tipo_vigenciaField
        End Get
        Set
            Me.tipo_vigenciaField = value
        End Set
    End Property
    
    Public Property poliza_cancelada() As String
        Get
            Return Me.poliza_canceladaField
        End Get
        Set
            Me.poliza_canceladaField = value
        End Set
    End Property
    
    Public Property reqAdmin() As String
        Get
            Return Me.reqAdminField
        End Get
        Set
            Me.reqAdminField = value
        End Set
    End Property
    
    Public Property beneficio_red() As String
        Get
            Return Me.beneficio_redField
        End Get
        Set
            Me.beneficio_redField = value
        End Set
    End Property
    
    Public Property asegurado() As clAsegurados()
        Get
            Return Me.aseguradoField
        End Get
        Set
            Me.aseguradoField = value
        End Set
    End Property
    
    Public Property detalle_medicamento_autorizado() As clDetMecamentos()
        Get
            Return Me.detalle_medicamento_autorizadoField
        End Get
        Set
            Me.detalle_medicamento_autorizadoField = value
        End Set
    End Property
End Class

''' <summary>
''' Handler signature for the UploadFile completion event; unlike every other operation here, its
''' result is a plain String rather than an array of one of the classes above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub UploadFileCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)

''' <summary>
''' Wraps the Object array handed over when an UploadFile call finishes; the base class keeps the
''' exception, the cancellation flag and the caller's state object, and this class adds only typed
''' access to slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UploadFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the call; slot 0 is the operation's return value.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create these; the base constructor records
    ''' Error, Cancelled and UserState, and results is then kept by reference as passed.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws instead of returning when the call failed or was cancelled; otherwise gives slot 0 as
    ''' a String, which is Nothing if slot 0 holds Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when an
            ' error was recorded, or an InvalidOperationException when the call was cancelled, so
            ' the cast below runs only for a completed call.
            Me.RaiseExceptionIfNecessary
            ' CType fails with InvalidCastException if slot 0 holds anything other than a String
            ' or Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handlers get the typed args below; reading e.Result inside a handler after a failure throws, so
''' test e.Error and e.Cancelled before touching it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_AseguradosCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_AseguradosCompletedEventArgs)

''' <summary>
''' Completion data for consultar_Asegurados; Result exposes the clPoliza array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_AseguradosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same construction rule as the other completion classes: the base records status, and results
    ''' is stored without checks on length or content.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' CType on an array casts the reference, so every read returns the same array instance;
    ''' sorting or editing it in one handler affects every later reader.
    ''' </summary>
    Public ReadOnly Property Result() As clPoliza()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clPoliza())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for consultar_solicitudes; the handler runs once per completed call with its
''' typed args.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_solicitudesCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_solicitudesCompletedEventArgs)

''' <summary>
''' Completion data for consultar_solicitudes, exposing clConsultaSolicitud items.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_solicitudesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A reply with no entries gives either a zero-length array or Nothing, depending on what slot
    ''' 0 holds; both must be handled before indexing Result(0).
    ''' </summary>
    Public ReadOnly Property Result() As clConsultaSolicitud()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clConsultaSolicitud())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Ingresar_Solicitudes, whose args carry two outputs instead of one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Ingresar_SolicitudesCompletedEventHandler(ByVal sender As Object, ByVal e As Ingresar_SolicitudesCompletedEventArgs)

''' <summary>
''' Completion data for Ingresar_Solicitudes. Check Error and Cancelled first; the return value is in slot 0
''' and the relative number the service sends back for Nro_pariente in slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Ingresar_SolicitudesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two slots are read from this array, so it must hold at least two entries; a shorter array
    ''' would make Nro_pariente throw IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clsolicitud()
        Get
            Me.RaiseExceptionIfNecessary
            ' Reads slot 0 only; Nro_pariente reads slot 1 independently, each getter running its
            ' own guard and cast.
            Return CType(Me.results(0),clsolicitud())
        End Get
    End Property
    
    Public ReadOnly Property Nro_pariente() As String
        Get
            ' The same guard as Result, so this value is also unreadable after a failed or
            ' cancelled call.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Consultar_Diagnosticos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Consultar_DiagnosticosCompletedEventHandler(ByVal sender As Object, ByVal e As Consultar_DiagnosticosCompletedEventArgs)

''' <summary>
''' Completion data for Consultar_Diagnosticos. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Consultar_DiagnosticosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each returned clDiagnosticos carries its own status and its own array of clDetDiagnostico
    ''' rows.
    ''' </summary>
    Public ReadOnly Property Result() As clDiagnosticos()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clDiagnosticos())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Consultar_Medicos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Consultar_MedicosCompletedEventHandler(ByVal sender As Object, ByVal e As Consultar_MedicosCompletedEventArgs)

''' <summary>
''' Completion data for Consultar_Medicos. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Consultar_MedicosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each returned clMedicos holds its own medicos array, so doctors from all elements must be
    ''' collected by looping over every element.
    ''' </summary>
    Public ReadOnly Property Result() As clMedicos()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clMedicos())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for creaReclamo.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub creaReclamoCompletedEventHandler(ByVal sender As Object, ByVal e As creaReclamoCompletedEventArgs)

''' <summary>
''' Completion data for creaReclamo. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class creaReclamoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the clReclamos array from slot 0; a Double parse failure in pDedCobrado would have
    ''' surfaced earlier as Error, so this getter throws rather than returning partly filled
    ''' objects.
    ''' </summary>
    Public ReadOnly Property Result() As clReclamos()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clReclamos())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for consultar_reembolso.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_reembolsoCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_reembolsoCompletedEventArgs)

''' <summary>
''' Completion data for consultar_reembolso. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_reembolsoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' As with creaReclamo, pDedCobrado was already parsed during deserialization, so a bad number
    ''' shows up here as the exception from RaiseExceptionIfNecessary.
    ''' </summary>
    Public ReadOnly Property Result() As clConsultaReembolso()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clConsultaReembolso())
        End Get
    End Property
End Class

''' <summary>
''' Anular_reclamo shares its result type clanulacion with Anular_solicitud and
''' Actulizar_factura_reclamo, but each has its own delegate and args class, so one handler cannot
''' be attached to another's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Anular_reclamoCompletedEventHandler(ByVal sender As Object, ByVal e As Anular_reclamoCompletedEventArgs)

''' <summary>
''' Completion data for Anular_reclamo. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Anular_reclamoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Yields clanulacion items, the same type the two other clanulacion operations return; only
    ''' the args type shows which call produced them.
    ''' </summary>
    Public ReadOnly Property Result() As clanulacion()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clanulacion())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Anular_solicitud.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Anular_solicitudCompletedEventHandler(ByVal sender As Object, ByVal e As Anular_solicitudCompletedEventArgs)

''' <summary>
''' Completion data for Anular_solicitud. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Anular_solicitudCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clanulacion()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clanulacion())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for consultar_detalle_medicamentos_pendiente, whose args return detail rows
''' directly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_detalle_medicamentos_pendienteCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_detalle_medicamentos_pendienteCompletedEventArgs)

''' <summary>
''' Completion data for consultar_detalle_medicamentos_pendiente. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_detalle_medicamentos_pendienteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A bare clDetMecamentos array with no cod_error or mensaje around it, so this operation has
    ''' no body-level status; only Error and Cancelled report problems.
    ''' </summary>
    Public ReadOnly Property Result() As clDetMecamentos()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clDetMecamentos())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for consultar_detalle_solicitudes_pendiente.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_detalle_solicitudes_pendienteCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_detalle_solicitudes_pendienteCompletedEventArgs)

''' <summary>
''' Completion data for consultar_detalle_solicitudes_pendiente. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_detalle_solicitudes_pendienteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The clSolicitudDet items each nest their own cldetsolicitudes array, so reaching detail rows
    ''' takes two loops.
    ''' </summary>
    Public ReadOnly Property Result() As clSolicitudDet()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clSolicitudDet())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Ingresar_medicamentos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Ingresar_medicamentosCompletedEventHandler(ByVal sender As Object, ByVal e As Ingresar_medicamentosCompletedEventArgs)

''' <summary>
''' Completion data for Ingresar_medicamentos. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Ingresar_medicamentosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each clIngresoMedicamento holds only cod_error and mensaje, so the body reports no data
    ''' beyond those two strings.
    ''' </summary>
    Public ReadOnly Property Result() As clIngresoMedicamento()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clIngresoMedicamento())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Actulizar_factura_reclamo, named as the operation is.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Actulizar_factura_reclamoCompletedEventHandler(ByVal sender As Object, ByVal e As Actulizar_factura_reclamoCompletedEventArgs)

''' <summary>
''' Completion data for Actulizar_factura_reclamo. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Actulizar_factura_reclamoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Result is typed clanulacion, the same as the two Anular operations, even though this
    ''' operation has its own delegate and args class.
    ''' </summary>
    Public ReadOnly Property Result() As clanulacion()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clanulacion())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for consultar_vehiculos_RM.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub consultar_vehiculos_RMCompletedEventHandler(ByVal sender As Object, ByVal e As consultar_vehiculos_RMCompletedEventArgs)

''' <summary>
''' Completion data for consultar_vehiculos_RM. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class consultar_vehiculos_RMCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each clconsultaRM row carries its own cod_error and mensaje, so status has to be read per
    ''' row rather than once for the array.
    ''' </summary>
    Public ReadOnly Property Result() As clconsultaRM()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clconsultaRM())
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for Ingresar_enc_fiscal.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub Ingresar_enc_fiscalCompletedEventHandler(ByVal sender As Object, ByVal e As Ingresar_enc_fiscalCompletedEventArgs)

''' <summary>
''' Completion data for Ingresar_enc_fiscal. Check Error and Cancelled first; the return value is in slot 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Ingresar_enc_fiscalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same construction as every completion class here: base status first, then the results array
    ''' kept by reference.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns clIngresoCAI items whose only content is the status pair.
    ''' </summary>
    Public ReadOnly Property Result() As clIngresoCAI()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clIngresoCAI())
        End Get
    End Property
End Class
