Imports Delegacionesv2

Public Class InicioTests
    <Fact>
    Public Sub El_certificado_da_usuario_y_delegacion_y_abre_las_pantallas()
        ' Both shared values are cleared first, so the assertions can only pass if this login sets
        ' them.
        DelegacionesUSer.DNIUsusaio = Nothing
        DelegacionesUSer.NumDelegacion = Nothing
        Dim inicio As FormInicio = Entrar()

        Assert.Equal("12345678Z", DelegacionesUSer.DNIUsusaio)
        Assert.Equal("1", DelegacionesUSer.NumDelegacion)
        Assert.True(inicio.BtnNuevoNIE.Enabled)
        Assert.True(inicio.BtnActualizaTablas.Enabled)
    End Sub

    <Fact>
    Public Sub Sin_DNI_al_final_del_nombre_lo_toma_del_SERIALNUMBER()
        DelegacionesUSer.DNIUsusaio = Nothing
        ' This certificate's DNI must come from its SERIALNUMBER field; the DNI was cleared
        ' beforehand.
        Entrar("prueba-serialnumber.cer")

        Assert.Equal("12345678Z", DelegacionesUSer.DNIUsusaio)
        Assert.Equal("1", DelegacionesUSer.NumDelegacion)
    End Sub

    <Fact>
    Public Sub Un_DNI_sin_delegacion_no_entra()
        DelegacionesUSer.DNIUsusaio = Nothing
        DelegacionesUSer.NumDelegacion = Nothing
        ' A DNI with no delegation must leave both values Nothing.
        Entrar("prueba-sin-alta.cer")

        Assert.Null(DelegacionesUSer.DNIUsusaio)
        Assert.Null(DelegacionesUSer.NumDelegacion)
    End Sub
End Class
