Imports Librerias

Public Class PruebasInicio

    <Fact>
    Public Sub LefotSinRegistroRespondidoNoDaFalso()
        Dim servidor As New semdesh
        Dim resultado As Boolean = True
        ' resultado starts as True, so the False check shows that lefot returned False once the
        ' prompt was answered No; servidor.Servidor stays Nothing.
        Dim textos = Responder(DialogResult.No, Sub() resultado = New SL().lefot(servidor))
        Assert.False(resultado)
        Assert.Equal({"Atención Yes No"}, textos)
        Assert.Null(servidor.Servidor)
    End Sub

    <Fact>
    Public Sub ElServidorDeLicenciasRechazaLaClave()
        ' The key from remannce is expected to be refused, so zetmufal returns False.
        Assert.False(New Lopa().zetmufal(New auytoteg().remannce()))
    End Sub

    <Fact>
    Public Sub LaVentanaPrincipalAbreConSuMenu()
        IniciarDetrasDeLicencia()
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            Assert.True(principal.mnuPrincipal.Items.Count > 0)
            ' The company name shown by the main window must equal the Empresa setting.
            Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, principal.PNomEmpresa)
        End Using
    End Sub

End Class
