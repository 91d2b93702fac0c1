''' <summary>
''' Checks that menu entries in the main window open forms laid out as their designers build them.
''' Each test starts the app with IniciarDetrasDeLicencia, shows FrmPrincipal and pumps messages
''' with Application.DoEvents before it clicks a menu item. The click runs inside Responder, which
''' answers with Cancel and returns the texts it collected. The opened form is then read from its
''' My.Forms default instance. Its control tree is inspected: parents, column counts, tab pages and
''' image keys.
''' </summary>
Public Class PruebasFormasDiseño

    <Fact>
    Public Sub EntradasAbreFrmApt01ConSusControles()
        IniciarDetrasDeLicencia()
        ' These shared globals are set to values the Entradas handler must replace ("" becomes
        ' "Entrada" and 1 becomes 0), so the later checks show that the handler ran.
        tipoMovimiento = ""
        bDevolucion = 1
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            ' Exactly one text is expected, and it begins with FrmApt01's caption.
            Dim textos = Responder(DialogResult.Cancel, Sub() principal.mnuEntradas.PerformClick())
            Dim forma = COMERCIAL.My.MyProject.Forms.FrmApt01
            Assert.Single(textos)
            Assert.StartsWith(forma.Text, textos(0))
            Assert.Equal("Entrada", tipoMovimiento)
            Assert.Equal(0, bDevolucion)
            ' The parent checks pin the designer's nesting: both group boxes sit on the form, the
            ' toolbar sits in Panel1 and the tree grid sits in pnlSeguimiento.
            Assert.Same(forma, forma.grbEncabezado.Parent)
            Assert.Same(forma, forma.grbDetalle.Parent)
            Assert.Same(forma.Panel1, forma.tstMenu.Parent)
            Assert.Equal(10, forma.tstMenu.Items.Count)
            Assert.Same(forma.pnlSeguimiento, forma.TreeGridView1.Parent)
            Assert.Equal(5, forma.TreeGridView1.Columns.Count)
            Assert.IsType(Of AdvancedDataGridView.TreeGridColumn)(forma.TreeGridView1.Columns(0))
            ' Assert.Equal compares the ImageList keys in order, so adding, removing or reordering
            ' images breaks this check.
            Assert.Equal({"jar.png", "configuracion.png", "VICE01D.ICO", "SCREW00A.ICO", "flask.png", "COGS02C.ICO", "box-label.png", "Calc 1.ico",
                          "1262723459.png", "industria.png", "flask-empty.png", "car-red.png", "cog.png", "kde6.png", "Run.png", "DRILL01C.ICO"},
                         forma.TreeGridView1.ImageList.Images.Keys.Cast(Of String)())
            Assert.True(forma.DgvEntradas.Columns.Count > 0)
            Assert.NotNull(forma.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub ConfiguracionGeneralAbreFrmGen08ConLasPiezasDelBuild()
        IniciarDetrasDeLicencia()
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            Dim textos = Responder(DialogResult.Cancel, Sub() principal.mnuConfiguracionGeneral.PerformClick())
            Dim forma = COMERCIAL.My.MyProject.Forms.FrmGen08
            ' Each text is cut to the title's length and compared as a sequence. Exactly one text
            ' must be collected, and it must begin with "Configuración general"; a shorter text
            ' makes Substring throw.
            Assert.Equal({"Configuración general"}, textos.Select(Function(t) t.Substring(0, "Configuración general".Length)))
            Assert.Same(forma, forma.TabControl1.Parent)
            Assert.Equal(8, forma.TabControl1.TabPages.Count)
            Assert.Same(forma.grb08, forma.dgvPedidos.Parent)
            Assert.Equal(5, forma.dgvPedidos.Columns.Count)
            Assert.Same(forma.tbpAlmacenes, forma.dgvCatAlmacenes.Parent)
            Assert.Same(forma.tbpIngenieria, forma.dgvCatIngenieria.Parent)
            Assert.Equal(5, forma.dgvCatIngenieria.Columns.Count)
        End Using
    End Sub

End Class
