''' <summary>
''' Tests the vehicle lookup and the fiscal range registration against the running service. Lookup
''' failures and refused ranges are reported through cod_error "1" rather than through an empty
''' result.
''' </summary>
Public Class VehiculosFiscalTests
    Inherits ContraServidor
    
    <Fact>
    Public Sub ConsultarVehiculosMatchesEveryCriterionGivenCaseAside()
        ' A lowercase plate still matches, so plate comparison ignores case.
        Dim vehiculo = proxy.consultar_vehiculos_RM("haa1234", "", "", "", "")(0)
        Assert.Equal("0", vehiculo.cod_error)
        Assert.Equal("01-AUT-3001", vehiculo.nopoliza)
        Assert.Equal("Yaris", vehiculo.modelo)
        Assert.Equal({"HAA1234", "PCC9012"}, proxy.consultar_vehiculos_RM("", "", "", "0801198012345", "").Select(Function(v) v.placa))
        ' Criteria combine, so the identity number together with a policy it does not hold matches
        ' nothing, which yields a single error row.
        Dim ninguno = proxy.consultar_vehiculos_RM("", "QG15998877", "", "0801198012345", "")
        Assert.Equal("1", ninguno.Single().cod_error)
    End Sub
    
    <Theory>
    <InlineData("01/03/2026", "HAA1234")>
    <InlineData("28/02/2027", "HAA1234")>
    <InlineData("31/12/2025", "PCC9012")>
    <InlineData("01/03/2027", Nothing)>
    Public Sub TheDateMustFallWithinTheValidityBothEndsIncluded(ByVal fecha As String, ByVal placa As String)
        Dim vehiculos = proxy.consultar_vehiculos_RM("", "", "", "0801198012345", fecha)
        Assert.Equal(If(placa Is Nothing, "1", "0"), vehiculos.Single().cod_error)
        ' The error row carries no plate, which is why the expected plate for a miss is Nothing.
        Assert.Equal(placa, vehiculos.Single().placa)
    End Sub
    
    <Fact>
    Public Sub IngresarEncFiscalRecordsAValidNewRangeOnly()
        Assert.Equal("0", proxy.Ingresar_enc_fiscal("CAI-A1", "A", "31/12/2027", "001", "001", "01", "1", "5000")(0).cod_error)
        ' A second range under an already used CAI is refused even when it does not overlap the
        ' first.
        Assert.Equal("1", proxy.Ingresar_enc_fiscal("CAI-A1", "A", "31/12/2027", "001", "001", "01", "5001", "9000")(0).cod_error)
        Assert.Equal("1", proxy.Ingresar_enc_fiscal("", "A", "31/12/2027", "001", "001", "01", "1", "10")(0).cod_error)
        ' Ranges that are empty, reversed or non-integer are refused, while a single-number range
        ' such as 9 to 9 is accepted.
        Assert.Equal("1", proxy.Ingresar_enc_fiscal("CAI-B2", "A", "31/12/2027", "001", "001", "01", "10", "9")(0).cod_error)
        Assert.Equal("1", proxy.Ingresar_enc_fiscal("CAI-B2", "A", "31/12/2027", "001", "001", "01", "1.5", "9")(0).cod_error)
        Assert.Equal("0", proxy.Ingresar_enc_fiscal("CAI-B2", "A", "31/12/2027", "001", "001", "01", "9", "9")(0).cod_error)
    End Sub
End Class
