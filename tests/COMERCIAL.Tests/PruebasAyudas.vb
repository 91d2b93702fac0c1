''' <summary>
''' Checks helpers of the program after pointing the connection at this machine. Tecla puts text in
''' a new TextBox with the caret at its end, passes one key to a filter and returns Handled, so True
''' means the key was refused. The F3 test polls with a timer for the visible search form, which the
''' text "tuer" must filter to one row, then sends Enter through the protected OnKeyDown; the chosen
''' row lands in the form's shared fields, and a cancelled search leaves GCodigo empty. The user
''' test writes keys into CompacWAdmin and switches back, so ValidaUsuario runs on the company
''' database, which sBaseDatos must still name afterwards.
''' </summary>
Public Class PruebasAyudas

    Public Sub New()
        IniciarDetrasDeLicencia()
    End Sub

    Private Shared Function Tecla(filtro As Action(Of KeyPressEventArgs, TextBox), texto As String, caracter As Char) As Boolean
        Dim caja As New TextBox With {.Text = texto}
        caja.SelectionStart = texto.Length
        Dim e As New KeyPressEventArgs(caracter)
        filtro(e, caja)
        Return e.Handled
    End Function

    <Fact>
    Public Sub LosFiltrosDeNumerosRechazanLetras()
        Dim llena As New CLSLlenaControl
        Assert.True(Tecla(Sub(e, t) llena.Enteros(e, t), "1", "a"c))
        Assert.False(Tecla(Sub(e, t) llena.Enteros(e, t), "1", "2"c))
        Assert.True(Tecla(Sub(e, t) llena.Enteros(e, t, 1), "5", "2"c))
        Assert.False(Tecla(Sub(e, t) llena.Enteros(e, t), "12", ControlChars.Back))
        Assert.True(Tecla(Sub(e, t) llena.numeros(e, t), "1.5", "x"c))
        Assert.False(Tecla(Sub(e, t) llena.numeros(e, t), "1.5", "0"c))
        Assert.True(Tecla(Sub(e, t) llena.numeros(e, t), "1.5", "."c))
        Assert.True(Tecla(Sub(e, t) llena.numeros(e, t), "1.25", "1"c))
        Assert.True(Tecla(Sub(e, t) llena.numeros(e, t, 0, 0), "1", "."c))
    End Sub

    <Fact>
    Public Sub BuscaF3DevuelveElRenglonElegido()
        Dim dt As New DataTable
        dt.Columns.Add("codigo")
        dt.Columns.Add("descripcion")
        dt.Columns.Add("identificador")
        dt.Rows.Add("T01", "Tornillo", "11")
        dt.Rows.Add("T02", "Tuerca", "12")
        Dim caja As New TextBox With {.Text = "tuer"}
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim busqueda = Application.OpenForms.OfType(Of FrmGen002_Busquedas).FirstOrDefault()
                                   If busqueda Is Nothing OrElse Not busqueda.Visible Then Exit Sub
                                   reloj.Stop()
                                   Assert.Equal(1, busqueda.dgvDatos.RowCount)
                                   busqueda.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(busqueda, {New KeyEventArgs(Keys.Enter)})
                               End Sub
        reloj.Start()
        Call New CLSConfiguraControl().BuscaF3(caja, 1, 0, dt)
        Assert.Equal("T02", FrmGen002_Busquedas.GCodigo)
        Assert.Equal("Tuerca", FrmGen002_Busquedas.GDescripcion)
        Assert.Equal("12", FrmGen002_Busquedas.Gidentificador)

        Responder(DialogResult.Cancel, Sub() Call New CLSConfiguraControl().BuscaF3(caja, 1, 0, dt))
        Assert.Equal("", FrmGen002_Busquedas.GCodigo)
    End Sub

    <Fact>
    Public Sub ValidaUsuarioDaElNivelDelUsuarioYRechazaOtraClave()
        Dim mantto As New ClsManttoTablas
        OdbConnection.CreaConnection("CompacWAdmin", OdbConnection.sTipoSistema)
        mantto.operacion("DELETE FROM tbl00001tk WHERE iduser IN (1, 2)")
        mantto.operacion("INSERT INTO tbl00001tk (iduser, clave, acceso) VALUES (1, 'clave1', 5), (2, 'clave2', 1)")
        OdbConnection.CreaConnection(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sTipoSistema)

        Assert.Equal(5, ValidaUsuario("clave1"))
        Assert.Equal(0, ValidaUsuario("clave2"))
        Assert.Equal(0, ValidaUsuario(""))
        Assert.Equal(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sBaseDatos)
    End Sub

End Class
