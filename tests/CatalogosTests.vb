''' <summary>
''' Tests the catalogue operations, each against its own fresh server from ContraServidor. Diagnoses
''' are matched by code prefix and by text, with case ignored. Doctors are matched by code, or by
''' name when the code is 0. The last test shows that a medicine code can be used in a request only
''' after Ingresar_medicamentos has added it, and that an empty or repeated code is refused.
''' </summary>
Public Class CatalogosTests
    Inherits ContraServidor
    
    <Fact>
    Public Sub ConsultarDiagnosticosMatchesCodePrefixAndTextCaseAside()
        Assert.Equal({"E10", "E11"}, proxy.Consultar_Diagnosticos("e1", "")(0).diagnostico.Select(Function(d) d.codDiagnos))
        Assert.Equal({"I10"}, proxy.Consultar_Diagnosticos("", "HIPERTENSION")(0).diagnostico.Select(Function(d) d.codDiagnos))
    End Sub
    
    <Fact>
    Public Sub ConsultarMedicosByCodeOrElseByName()
        ' A nonzero code takes precedence, so "martinez" is ignored and doctor 101 alone comes
        ' back.
        Assert.Equal("Dra. Maria Lopez", proxy.Consultar_Medicos(101, "martinez")(0).medicos.Single().txt_medico)
        Assert.Equal({"102", "103"}, proxy.Consultar_Medicos(0, "martinez")(0).medicos.Select(Function(m) m.cod_medico))
        Assert.Equal("1", proxy.Consultar_Medicos(999, "")(0).cod_error)
    End Sub
    
    <Fact>
    Public Sub IngresarMedicamentosAddsANewCodeThatRequestsCanUse()
        ' AMX500 is not in the seed data yet, so this first request is refused.
        Assert.Equal("1", NuevaSolicitud("AMX500:21").cod_error)
        Assert.Equal("0", proxy.Ingresar_medicamentos("AMX500", "Amoxicilina 500 mg", "N")(0).cod_error)
        Assert.Equal("0", NuevaSolicitud("AMX500:21").cod_error)
        Assert.Equal("1", proxy.Ingresar_medicamentos("AMX500", "Otra", "N")(0).cod_error)
        Assert.Equal("1", proxy.Ingresar_medicamentos("", "Sin codigo", "N")(0).cod_error)
    End Sub
End Class
