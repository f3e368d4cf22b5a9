''' <summary>
''' Exercises claim calculations and claim changes against the running service through the shared
''' proxy, checking both the returned fields and the deductible balance read back through
''' consultar_Asegurados. Claims are made through NuevoReclamo, and each test reads the balance with
''' relative "0" to see what a create or cancel did to it.
''' </summary>
Public Class ReclamosTests
    Inherits ContraServidor
    
    <Fact>
    Public Sub ConsultarReembolsoSplitsTheAmountWithoutStoringAnything()
        ' Running the same query twice and getting identical figures shows that the query does not
        ' use up the deductible.
        For vez = 1 To 2
            Dim reembolso = proxy.consultar_reembolso("01", "1001", "1", "", "1500", "MET850:60")(0)
            Assert.Equal("0", reembolso.cod_error)
            ' Worked example: 1500 less the 500 deductible leaves 1000, 80% of that is 800
            ' reimbursed and 200 is coinsurance, so the insured bears 500 + 200 = 700.
            Assert.Equal("500.00", reembolso.pLimDeducible)
            Assert.Equal(500.0, reembolso.pDedCobrado)
            Assert.Equal("0.00", reembolso.pDedCubierto)
            Assert.Equal("1500.00", reembolso.pPagoPres)
            Assert.Equal("80", reembolso.pPorcReembolso)
            Assert.Equal("800.00", reembolso.pReembolso)
            Assert.Equal("200.00", reembolso.pCoasReembolso)
            Assert.Equal("700.00", reembolso.pParticipacion_aseg)
            Assert.Equal("0.00", reembolso.pNoElegibles)
            Assert.Equal("0.00", reembolso.pDescuento)
        Next
    End Sub
    
    <Fact>
    Public Sub ASecondClaimChargesOnlyTheDeductibleLeft()
        ' A 300 claim falls entirely within the 500 deductible, so nothing is reimbursed and 200
        ' of the deductible remains for the next claim.
        Dim primero = NuevoReclamo("300")
        Assert.Equal("1", primero.pNroStro)
        Assert.Equal(300.0, primero.pDedCobrado)
        Assert.Equal("200.00", primero.pDedCubierto)
        Assert.Equal("0.00", primero.pReembolso)
        Dim segundo = NuevoReclamo("1000.50")
        Assert.Equal("2", segundo.pNroStro)
        ' Only 200 of the deductible is left, so 800.50 remains after it; 80% gives 640.40
        ' reimbursed and 160.10 coinsurance, and 200 + 160.10 = 360.10 is borne by the insured,
        ' leaving a balance of 0.00.
        Assert.Equal("200.00", segundo.pLimDeducible)
        Assert.Equal(200.0, segundo.pDedCobrado)
        Assert.Equal("640.40", segundo.pReembolso)
        Assert.Equal("160.10", segundo.pCoasReembolso)
        Assert.Equal("360.10", segundo.pParticipacion_aseg)
        Assert.Equal("0.00", proxy.consultar_Asegurados("01", "1001", "1", "0")(0).asegurado.Single().saldo_deducible)
    End Sub
    
    <Fact>
    Public Sub AnUnknownInsuredOrDiagnosisOrAnAmountThatIsNotPositiveIsRefused()
        ' The cases are an unknown insured "9", a non-numeric amount, a negative amount, an
        ' unknown diagnosis on creation, and a zero amount on creation.
        Assert.Equal("1", proxy.consultar_reembolso("01", "1001", "9", "", "100", "")(0).cod_error)
        Assert.Equal("1", proxy.consultar_reembolso("01", "1001", "1", "", "cien", "")(0).cod_error)
        Assert.Equal("1", proxy.consultar_reembolso("01", "1001", "1", "", "-5", "")(0).cod_error)
        Assert.Equal("1", proxy.creaReclamo("01", "1001", "1", "", "Z99", "100", "F-100", "")(0).cod_error)
        Assert.Equal("1", NuevoReclamo("0").cod_error)
        ' The full 500 balance remaining shows that refused claims consume none of the deductible.
        Assert.Equal("500.00", proxy.consultar_Asegurados("01", "1001", "1", "0")(0).asegurado.Single().saldo_deducible)
    End Sub
    
    <Fact>
    Public Sub AnularReclamoCancelsAnOpenClaimOnlyOnceAndGivesBackItsDeductible()
        Dim numero = NuevoReclamo("100").pNroStro
        Assert.Equal("0", proxy.Anular_reclamo(numero)(0).cod_error)
        ' The second cancel of the same claim fails, as does a cancel of a claim number that was
        ' never issued.
        Assert.Equal("1", proxy.Anular_reclamo(numero)(0).cod_error)
        Assert.Equal("1", proxy.Anular_reclamo("77")(0).cod_error)
        ' The balance is back at 500 after the cancel, so the 100 charged at creation was
        ' returned.
        Assert.Equal("500.00", proxy.consultar_Asegurados("01", "1001", "1", "0")(0).asegurado.Single().saldo_deducible)
    End Sub
    
    <Fact>
    Public Sub ActulizarFacturaReclamoSetsTheInvoiceOfAnOpenClaim()
        Dim numero = NuevoReclamo("100").pNroStro
        Assert.Equal("0", proxy.Actulizar_factura_reclamo(numero, "FAC-000123")(0).cod_error)
        ' An empty invoice number is refused, and once the claim is cancelled its invoice can no
        ' longer be changed.
        Assert.Equal("1", proxy.Actulizar_factura_reclamo(numero, "")(0).cod_error)
        proxy.Anular_reclamo(numero)
        Assert.Equal("1", proxy.Actulizar_factura_reclamo(numero, "FAC-000124")(0).cod_error)
    End Sub
End Class
