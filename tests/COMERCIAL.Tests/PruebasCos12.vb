''' <summary>
''' FrmCos12, costo mensual por clasificación: valores 901 (nivel 4, productos) y 902 (nivel 1,
''' paquetes); marzo de 2025.
''' </summary>
Public Class PruebasCos12

    ''' <summary>
    ''' The program's own data classes write the test rows and read the results, over the connection
    ''' set up in the constructor.
    ''' </summary>
    Private ReadOnly mantto As New ClsManttoTablas
    Private ReadOnly consulta As New CLSdevuelveDts
    ''' <summary>
    ''' Un aviso de la forma (MsgBox, con el título del programa); los errores atrapados se muestran sin título.
    ''' </summary>
    Private Const Aviso As String = "COMERCIAL OK"

    ''' <summary>
    ''' xUnit creates an instance per test, so every table the form reads or writes is emptied
    ''' first; the first entry carries its own WHERE, so only configuration entries 71 and 72 of
    ''' document type 102 are removed.
    ''' </summary>
    Public Sub New()
        IniciarDetrasDeLicencia()
        For Each tabla In {"tblconfiguraciontk WHERE ident IN (71, 72) AND ctipodoc=102", "tblcostoclasif", "tblDistribucion", "tblfactorServ", "planea_produccion", "transacciodocto", "estruc_producto",
                           "admProductos", "admClasificacionesValores", "admMovimientos", "admEjercicios", "admExistenciaCosto"}
            mantto.operacion("DELETE FROM " & tabla)
        Next
    End Sub

    Private Sub Clasificaciones(Optional descrip As String = "4-901-1|1-902-1")
        ' Entry 72 holds the classification values in descrip, one per '|' with the level first,
        ' as the class summary pairs 4 with 901 and 1 with 902; an empty descrip is the no-values
        ' case.
        mantto.operacion("INSERT INTO tblconfiguraciontk (ident, valor, descrip, ctipodoc) VALUES (71, 0, '', 102), (72, 99, '" & descrip & "', 102)")
        mantto.operacion("INSERT INTO admClasificacionesValores (CIDVALORCLASIFICACION, CCODIGOVALORCLASIFICACION, CVALORCLASIFICACION) VALUES (901, 'MP', 'MATERIAS'), (902, 'PQ', 'PAQUETES')")
        ' Resina and Tapa belong to value 901 and the four packages to 902; Gas and Luz, of type 3
        ' and with no classification, are the services the prorating lists.
        mantto.operacion("INSERT INTO admProductos (CIDPRODUCTO, CCODIGOPRODUCTO, CNOMBREPRODUCTO, CTIPOPRODUCTO, CSTATUSPRODUCTO, CIDVALORCLASIFICACION1) VALUES " &
                         "(9101, 'C9101', 'Resina', 1, 1, 901), (9102, 'C9102', 'Tapa', 1, 1, 901), (9201, 'P9201', 'Paquete 1', 1, 1, 902), (9202, 'P9202', 'Paquete 2', 1, 1, 902), " &
                         "(9203, 'P9203', 'Paquete 3', 1, 1, 902), (9204, 'P9204', 'Paquete 4', 1, 1, 902), (9300, 'S9300', 'Gas', 3, 1, 0), (9301, 'S9301', 'Luz', 3, 1, 0)")
    End Sub

    Private Sub Costo(idproducto As Integer, idvalor As Integer, anio As Integer, mes As Integer, costo As Double)
        ' The product id also fills idcostocla; the month picks which costoperN column gets the
        ' cost, leaving the other months NULL.
        mantto.operacion("INSERT INTO tblcostoclasif (idcostocla, idvalorcla, idproducto, anioperiod, costoper" & mes & ") VALUES (" & idproducto & ", " & idvalor & ", " & idproducto & ", " & anio & ", " & costo & ")")
    End Sub

    Private Sub Movimiento(idproducto As Integer, documento As Integer, afecta As Integer, unidades As Double, precio As Double, fecha As String)
        ' CAFECTAEXISTENCIA 1 adds to stock and 2 takes from it, as the opening of 100 - 20 = 80
        ' in DatosDelCalculo shows; document 19 rows with a price are the purchases averaged in.
        mantto.operacion("INSERT INTO admMovimientos (CIDMOVIMIENTO, CIDDOCUMENTODE, CIDPRODUCTO, CUNIDADES, CPRECIOCAPTURADO, CAFECTAEXISTENCIA, CAFECTADOINVENTARIO, CFECHA) VALUES (" &
                         idproducto & ", " & documento & ", " & idproducto & ", " & unidades & ", " & precio & ", " & afecta & ", 1, '" & fecha & "')")
    End Sub

    ''' <summary>
    ''' Orden de producción 501 (OP, serie A) del 15 de marzo: paquetes del producto y salidas de sus
    ''' componentes (id, cantidad), con la estructura que los une.
    ''' </summary>
    Private Sub Orden(idpaquete As Integer, paquetes As Double, ParamArray consumos() As Double)
        Dim codigo As String = "P" & idpaquete
        ' The package is a root of the structure (padre '0') under code P plus its id, and its
        ' order row records the packages produced in ent_prod.
        mantto.operacion("INSERT INTO estruc_producto (padre, codigo, idprodu01) VALUES ('0', '" & codigo & "', " & idpaquete & ")")
        mantto.operacion("INSERT INTO planea_produccion (orden, tipodoc, seriedoc, idprodu01, padre, ent_prod, salida_act) VALUES (501, 'OP', 'A', " & idpaquete & ", '0', " & paquetes & ", 0)")
        For i As Integer = 0 To consumos.Length - 1 Step 2
            ' consumos comes in (component id, quantity) pairs read two at a time, so it needs an
            ' even count; each component hangs under the package code, and its order row records
            ' the quantity consumed in salida_act.
            mantto.operacion("INSERT INTO estruc_producto (padre, codigo, idprodu01) VALUES ('" & codigo & "', 'C" & consumos(i) & "', " & consumos(i) & ")")
            mantto.operacion("INSERT INTO planea_produccion (orden, tipodoc, seriedoc, idprodu01, padre, ent_prod, salida_act) VALUES (501, 'OP', 'A', " & consumos(i) & ", '" & codigo & "', 0, " & consumos(i + 1) & ")")
        Next
        ' The document row for order 501 is written once, since DatosDelProrrateo places four
        ' packages under the same order.
        If consulta.DevuelveValor("count(*)", "transacciodocto", "WHERE folio=501", "I") = "0" Then
            mantto.operacion("INSERT INTO transacciodocto (iddocto, folio, concep, serie, fecha) VALUES (501, 501, 'OP', 'A', '2025-03-15')")
        End If
    End Sub

    Private Function Abrir(ByRef dialogos As List(Of String)) As FrmCos12
        Dim forma As New FrmCos12
        ' Dialogs raised while the form loads are answered OK and handed back through dialogos;
        ' year and month (index 2, March) are set only after it is shown.
        dialogos = Responder(DialogResult.OK, Sub()
                                                  forma.Show()
                                                  Application.DoEvents()
                                              End Sub)
        forma.nudAnio.Value = 2025
        forma.cmbMes.SelectedIndex = 2
        Return forma
    End Function

    ''' <summary>
    ''' Abre la forma como el menú Costos (ShowDialog de su instancia por omisión), la maneja con accion
    ''' en cuanto se ve y la cierra; una falla de accion se lanza otra vez aquí.
    ''' </summary>
    Private Shared Sub DesdeElMenu(principal As FrmPrincipal, accion As Action(Of FrmCos12))
        Dim falla As Exception = Nothing
        Dim alVerse As EventHandler = Nothing
        alVerse = Sub()
                      ' Idle fires while the modal loop of ShowDialog runs; the handler waits
                      ' until the form is visible, then removes itself so accion runs once.
                      Dim forma As FrmCos12 = Application.OpenForms.OfType(Of FrmCos12).FirstOrDefault()
                      If forma Is Nothing OrElse Not forma.Visible Then Exit Sub
                      RemoveHandler Application.Idle, alVerse
                      Try
                          accion(forma)
                      Catch ex As Exception
                          ' An exception thrown inside the Idle handler would surface in the
                          ' message loop rather than in the test, so it is kept and thrown again
                          ' after the dialog ends.
                          falla = ex
                      End Try
                      ' Closing ends ShowDialog, which lets PerformClick below return.
                      forma.Close()
                  End Sub
        AddHandler Application.Idle, alVerse
        principal.mnuCostoClasificacion.PerformClick()
        ' Removes the handler even when the form never became visible.
        RemoveHandler Application.Idle, alVerse
        ' ExceptionDispatchInfo throws it again with the stack trace of the failure inside accion.
        If falla IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(falla).Throw()
    End Sub

    Private Function CostoDe(idproducto As Integer, mes As Integer, Optional anio As Integer = 2025) As Double
        Return CDbl(consulta.DevuelveValor("costoper" & mes, "tblcostoclasif", "WHERE idproducto=" & idproducto & " AND anioperiod=" & anio, "D"))
    End Function

    Private Sub Calcular(forma As FrmCos12)
        Dim dialogos = Responder(DialogResult.OK, Sub()
                                                      forma.ToolStripButton1.PerformClick()
                                                      Dim limite As Date = Now.AddSeconds(60)
                                                      ' The calculation runs on bgwProgress; its progress
                                                      ' and completion events reach the form only through
                                                      ' the message loop, so messages are pumped until the
                                                      ' worker stops or 60 seconds pass.
                                                      Do While forma.bgwProgress.IsBusy And Now < limite
                                                          Application.DoEvents()
                                                          Threading.Thread.Sleep(20)
                                                      Loop
                                                      ' One more pass delivers the completion event raised
                                                      ' as the worker finished.
                                                      Application.DoEvents()
                                                  End Sub)
        ' Any dialog during the calculation fails the test.
        Assert.Empty(dialogos)
    End Sub

    Private Shared Sub Clic(rejilla As DataGridView, columna As Integer, renglon As Integer)
        ' Raises CellClick through the protected OnCellClick, since DataGridView has no public way
        ' to simulate a click on a cell.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rejilla, {New DataGridViewCellEventArgs(columna, renglon)})
    End Sub

    ''' <summary>
    ''' Datos del cálculo de marzo. Resina: 80 de apertura a 10 y 40 compradas a 13 dan 11.00. Tapa:
    ''' 10 a 4 y 50 a 5 dan 4.83. Paquete 1: 20 producidos con 30 de resina y 20 de tapa a los costos
    ''' de marzo (426.6 / 20 = 21.33), más 2.00 distribuidos, y 10 de apertura a 30:
    ''' (23.33 x 20 + 300) / 30 = 25.55.
    ''' </summary>
    Private Sub DatosDelCalculo()
        Clasificaciones()
        Costo(9101, 901, 2025, 2, 10)
        Costo(9102, 901, 2025, 2, 4)
        Costo(9201, 902, 2025, 2, 30)
        Movimiento(9101, 3, 1, 100, 0, "2025-01-15")
        Movimiento(9101, 3, 2, 20, 0, "2025-02-10")
        Movimiento(9101, 19, 1, 40, 13, "2025-03-10")
        ' The April purchase of 10 at 100 lies outside March; counting it would give (800 + 520 +
        ' 1000) / 130 = 17.85 instead of 11.00.
        Movimiento(9101, 19, 1, 10, 100, "2025-04-02")
        Movimiento(9102, 3, 1, 10, 0, "2025-02-01")
        Movimiento(9102, 19, 1, 50, 5, "2025-03-05")
        Movimiento(9201, 3, 1, 10, 0, "2025-02-20")
        Orden(9201, 20, 9101, 30, 9102, 20)
        ' The folio 0 distribution of 2 from Luz to Paquete 1 on 31 March is the 2.00 added to the
        ' package's unit cost.
        mantto.operacion("INSERT INTO tblDistribucion (folio, fecha, Ordenpro, idprodu01, idservic, costonue) VALUES (0, '2025-03-31', 'PAQUETES', 9201, 9301, 2)")
    End Sub

    ''' <summary>
    ''' Prorrateo de 1000 del servicio Luz sobre cuatro paquetes de marzo: 10, 10 y 10 producidos con
    ''' factor 1 y 20 con factor 2 (resultados 10, 10, 10 y 40 de 70). Gas, con importe 600, tiene factor
    ''' donde la prueba lo pone.
    ''' </summary>
    Private Sub DatosDelProrrateo()
        Clasificaciones()
        Costo(9101, 901, 2025, 3, 10)
        For Each paquete In {9201, 9202, 9203, 9204}
            Costo(paquete, 902, 2025, 3, 0)
            ' The factor row uses the package id as its key; Paquete 4 gets factor 2, and with 20
            ' produced that gives the 40 of 70.
            mantto.operacion("INSERT INTO tblfactorServ (idfactor, idservicio, idprodu01, factor) VALUES (" & paquete & ", 9301, " & paquete & ", " & If(paquete = 9204, 2, 1) & ")")
            ' Each package consumes 5 of Resina under order 501, so all four have production in
            ' March.
            Orden(paquete, If(paquete = 9204, 20, 10), 9101, 5)
        Next
    End Sub

    Private Function Prorratear(forma As FrmCos12, fve As String, mes As Integer) As List(Of String)
        Assert.Empty(Responder(DialogResult.OK, Sub() forma.tsbGenerar.PerformClick()))
        For k As Integer = 0 To forma.dgvServicios.RowCount - 1
            ' Gas rows get 600 and the rest 1000, the amounts the distribution assertions multiply
            ' by; every row gets quantity 1, so the new unit cost equals the amount distributed.
            forma.dgvServicios.Item("importe", k).Value = If(forma.dgvServicios.Item("servicio", k).Value = "Gas", "600", "1000")
            If fve IsNot Nothing Then forma.dgvServicios.Item("fve", k).Value = fve
            forma.dgvServicios.Item("cantidad", k).Value = "1"
        Next
        ' ToolStripButton4 toggles the classification list; here it shows it so PAQUETES can be
        ' checked.
        forma.ToolStripButton4.PerformClick()
        forma.chkLisClasif.SetItemChecked(forma.chkLisClasif.Items.IndexOf("PAQUETES"), True)
        forma.cmbMes.SelectedIndex = mes - 1
        ' ToolStripButton2 accepts the prorating, and the notices it raises are returned so
        ' callers can count them.
        Return Responder(DialogResult.OK, Sub() forma.ToolStripButton2.PerformClick())
    End Function

    Private Function Distribucion() As DataTable
        ' The ORDER BY gives service first, then product, which is the order every expected array
        ' of the prorating tests follows.
        Return consulta.DevuelveDTS("idprodu01, idservic, Ordenpro, fecha, cantidad, factor, resultad, composic, distribu, costonue", "tblDistribucion", "WHERE folio=0 ORDER BY idservic, idprodu01").Tables(0)
    End Function

    ''' <summary>
    ''' Abierta dos veces desde el menú, la forma es nueva las dos: doce meses, y la captura de la segunda
    ''' guarda el costo del mes elegido (noviembre).
    ''' </summary>
    <Fact>
    Public Sub AbreDesdeElMenuConLosProductosDeCadaValorDeClasificacion()
        Clasificaciones()
        Dim meses As New List(Of Integer)
        Using principal As New FrmPrincipal
            principal.Show()
            For vez As Integer = 1 To 2
                DesdeElMenu(principal, Sub(forma)
                                           Assert.StartsWith("Cálculo del costo mensual por clasificación", forma.Text)
                                           ' The values grid is sorted before comparing, while the
                                           ' products grid is compared in its own order: a header
                                           ' row with the value code, then that value's products.
                                           Assert.Equal({"MATERIAS", "PAQUETES"}, forma.dgvValorClasif.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Valor").Value.ToString).OrderBy(Function(v) v))
                                           Assert.Equal({">> MP", "Resina", "Tapa", ">> PQ", "Paquete 1", "Paquete 2", "Paquete 3", "Paquete 4"}, forma.dgvMp.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString))
                                           meses.Add(forma.cmbMes.Items.Count)
                                           forma.nudAnio.Value = 2025
                                           forma.cmbMes.SelectedIndex = 10
                                           ' Only the second opening accepts the capture for
                                           ' November, so the rows counted below must come from
                                           ' that instance.
                                           If meses.Count = 2 Then forma.tsbAceptarSerieDev.PerformClick()
                                       End Sub)
            Next
        End Using
        Assert.Equal({12, 12}, meses)
        ' Six rows: the two products of 901 and the four of 902; Gas and Luz have no
        ' classification and are not captured.
        Assert.Equal("6", consulta.DevuelveValor("count(*)", "tblcostoclasif", "WHERE anioperiod=2025 AND costoper11 IS NOT NULL", "I"))
    End Sub

    <Fact>
    Public Sub ElPanelDeCapturaSePintaConDegradado()
        Clasificaciones()
        Using principal As New FrmPrincipal
            principal.Show()
            DesdeElMenu(principal, Sub(forma)
                                       Using imagen As New Bitmap(forma.pnlMP.Width, forma.pnlMP.Height)
                                           forma.pnlMP.DrawToBitmap(imagen, New Rectangle(Point.Empty, imagen.Size))
                                           ' A pixel 4 pixels above the bottom centre must be
                                           ' clearly bluer than red, which a plain grey or white
                                           ' panel would not be.
                                           Dim abajo As Color = imagen.GetPixel(imagen.Width \ 2, imagen.Height - 4)
                                           Assert.True(abajo.B > abajo.R + 60, abajo.ToString)
                                       End Using
                                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SinValoresDeClasificacionLoPide()
        ' An empty descrip in entry 72 leaves no classification values, so opening gives one
        ' notice and both grids stay empty.
        Clasificaciones("")
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Assert.Equal({Aviso}, dialogos)
            Assert.Equal(0, forma.dgvValorClasif.RowCount)
            Assert.Equal(0, forma.dgvMp.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub ConUnPeriodoCapturadoSoloListaLosProductosNuevos()
        Clasificaciones()
        ' Resina already has a March cost, so only products without one are listed, and the menu
        ' strip stays disabled.
        Costo(9101, 901, 2025, 3, 10)
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Assert.Empty(dialogos)
            Assert.Equal({">> MP", "Tapa", ">> PQ", "Paquete 1", "Paquete 2", "Paquete 3", "Paquete 4"}, forma.dgvMp.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString))
            Assert.False(forma.tsMenu.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LasMarcasDecidenQueValoresSeCalculanYQueServiciosSeProrratean()
        DatosDelCalculo()
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Dim paquetes As Integer = forma.dgvValorClasif.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Valor").Value = "PAQUETES").Index
            ' A click on column 3 of the PAQUETES row clears its mark, setting column 4 to 0, so
            ' the calculation leaves Paquete 1 at 0 while Resina still gets 11.00.
            Clic(forma.dgvValorClasif, 3, paquetes)
            Assert.Equal(0, forma.dgvValorClasif.Item(4, paquetes).Value)
            Calcular(forma)
            Assert.Equal(11.0, CostoDe(9101, 3), 2)
            Assert.Equal(0.0, CostoDe(9201, 3), 2)

            ' A Luz factor for Paquete 1 makes the service appear when the list is generated;
            ' clicking column 2 of its row switches column 4 between "0" and "1".
            mantto.operacion("INSERT INTO tblfactorServ (idfactor, idservicio, idprodu01, factor) VALUES (1, 9301, 9201, 1)")
            Assert.Empty(Responder(DialogResult.OK, Sub() forma.tsbGenerar.PerformClick()))
            Clic(forma.dgvServicios, 2, 0)
            Assert.Equal("0", forma.dgvServicios.Item(4, 0).Value)
            Clic(forma.dgvServicios, 2, 0)
            Assert.Equal("1", forma.dgvServicios.Item(4, 0).Value)
        End Using
    End Sub

    ''' <summary>
    ''' Gas sobre los paquetes 1 y 2 con factores 1 y 3 (resultados 10 y 30 de 40), antes que Luz.
    ''' </summary>
    <Fact>
    Public Sub ElProrrateoRepartePorFactorElImporteDeCadaServicio()
        DatosDelProrrateo()
        ' Gas factors 1 and 3 on packages of 10 units each give results 10 and 30 of 40, so 600
        ' splits as 0.25 x 600 = 150 and 0.75 x 600 = 450.
        mantto.operacion("INSERT INTO tblfactorServ (idfactor, idservicio, idprodu01, factor) VALUES (1, 9300, 9201, 1), (2, 9300, 9202, 3)")
        Using principal As New FrmPrincipal
            principal.Show()
            DesdeElMenu(principal, Sub(forma)
                                       forma.nudAnio.Value = 2025
                                       Assert.Equal({Aviso}, Prorratear(forma, "1", 3))
                                       Assert.InRange(forma.dgvServicios.Columns("importe").Width, 90, 400)
                                       Dim dt As DataTable = Distribucion()
                                       Assert.Equal({9201, 9202, 9201, 9202, 9203, 9204}, dt.AsEnumerable.Select(Function(r) CInt(r("idprodu01"))))
                                       Assert.Equal({9300, 9300, 9301, 9301, 9301, 9301}, dt.AsEnumerable.Select(Function(r) CInt(r("idservic"))))
                                       Assert.All(dt.AsEnumerable, Sub(r)
                                                                       Assert.Equal("PAQUETES", r("Ordenpro").ToString)
                                                                       Assert.Equal(New Date(2025, 3, 31), CDate(r("fecha")).Date)
                                                                       ' Each row's amount is its share of the service
                                                                       ' total, and its new unit cost is that amount over
                                                                       ' the captured quantity.
                                                                       Assert.Equal(CDbl(r("composic")) * If(CInt(r("idservic")) = 9300, 600, 1000), CDbl(r("distribu")), 2)
                                                                       Assert.Equal(CDbl(r("distribu")) / CDbl(r("cantidad")), CDbl(r("costonue")), 2)
                                                                   End Sub)
                                       Assert.Equal({10.0, 30.0, 10.0, 10.0, 10.0, 40.0}, dt.AsEnumerable.Select(Function(r) CDbl(r("resultad"))))
                                       Assert.Equal({150.0, 450.0}, dt.AsEnumerable.Take(2).Select(Function(r) CDbl(r("distribu"))))
                                       For Each r As DataRow In dt.AsEnumerable.Skip(2)
                                           ' Luz shares are 10/70 = 0.143 and 40/70 = 0.571; the
                                           ' 0.011 margin allows them to be stored rounded to two
                                           ' decimals.
                                           Assert.InRange(CDbl(r("composic")), CDbl(r("resultad")) / 70 - 0.011, CDbl(r("resultad")) / 70 + 0.011)
                                       Next
                                       For Each servicio In dt.AsEnumerable.GroupBy(Function(r) CInt(r("idservic")))
                                           Assert.Equal(1.0, servicio.Sum(Function(r) CDbl(r("composic"))), 2)
                                           Assert.Equal(If(servicio.Key = 9300, 600.0, 1000.0), servicio.Sum(Function(r) CDbl(r("distribu"))), 2)
                                       Next

                                       ' Ocultar la lista de clasificaciones deja los servicios para corregirlos;
                                       ' Aceptar otra vez reemplaza la distribución del mes.
                                       forma.ToolStripButton4.PerformClick()
                                       Assert.True(forma.dgvServicios.Enabled)
                                       Assert.Equal({Aviso}, Prorratear(forma, "1", 3))
                                       Assert.Equal(6, Distribucion().Rows.Count)
                                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ElProrrateoPideLaCantidadYUnMesConProduccion()
        DatosDelProrrateo()
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            ' Without fve in the service rows the accept gives one notice and writes nothing; with
            ' fve but April, which has no production, it gives two notices and still writes
            ' nothing.
            Assert.Equal({Aviso}, Prorratear(forma, Nothing, 3))
            Assert.Equal(0, Distribucion().Rows.Count)
            Assert.Equal({Aviso, Aviso}, Prorratear(forma, "1", 4))
            Assert.Equal(0, Distribucion().Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ElCalculoDelMesEscribeElCostoPromedio()
        DatosDelCalculo()
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Assert.Empty(dialogos)
            Calcular(forma)
            Assert.Equal(11.0, CostoDe(9101, 3), 2)
            Assert.Equal(4.83, CostoDe(9102, 3), 2)
            Assert.Equal(25.55, CostoDe(9201, 3), 2)
            ' Both progress bars end at 100 and the label names the month, showing the run reached
            ' its end.
            Assert.Equal(100, forma.prbProceso.Value)
            Assert.Equal(100, forma.prbDetalle.Value)
            Assert.Equal("El cálculo del costo de MARZO concluyo de forma satisfactoria", forma.LblInfo.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Con las existencias del sistema administrativo la apertura son las entradas menos las salidas
    ''' de febrero en el ejercicio del año: 100 - 20 = 80 a 10 y 40 compradas a 13 dan 11.00.
    ''' </summary>
    <Fact>
    Public Sub ConExistenciasDelSistemaLaAperturaEsElPeriodoAnterior()
        Clasificaciones()
        Costo(9101, 901, 2025, 2, 10)
        Movimiento(9101, 19, 1, 40, 13, "2025-03-10")
        mantto.operacion("INSERT INTO admEjercicios (CIDEJERCICIO, CEJERCICIO) VALUES (7, 2025)")
        mantto.operacion("INSERT INTO admExistenciaCosto (CIDPRODUCTO, CIDEJERCICIO, CTIPOEXISTENCIA, CENTRADASPERIODO2, CSALIDASPERIODO2) VALUES (9101, 7, 1, 100, 20)")
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            ' With inventory chosen, no opening movements are inserted, so the 80 units can only
            ' come from period 2 of exercise 7, which is 2025, in admExistenciaCosto.
            forma.rdbInventario.Checked = True
            Calcular(forma)
            Assert.Equal(11.0, CostoDe(9101, 3), 2)
        End Using
    End Sub

    ''' <summary>
    ''' Enero parte de diciembre del año anterior: el periodo 2026 se genera con la resina a 10, y 80
    ''' de apertura más 40 compradas a 13 dan 11.00.
    ''' </summary>
    <Fact>
    Public Sub EnEneroElCalculoGeneraElPeriodoDesdeDiciembre()
        Clasificaciones()
        Costo(9101, 901, 2025, 12, 10)
        ' The 80 units of opening come from this November entry, the only movement before January.
        Movimiento(9101, 3, 1, 80, 0, "2025-11-15")
        Movimiento(9101, 19, 1, 40, 13, "2026-01-20")
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            forma.nudAnio.Value = 2026
            forma.cmbMes.SelectedIndex = 0
            Calcular(forma)
            Assert.Equal(11.0, CostoDe(9101, 1, 2026), 2)
            ' December 2025 keeps its cost of 10.
            Assert.Equal(10.0, CostoDe(9101, 12, 2025), 2)
        End Using
    End Sub

    <Fact>
    Public Sub LaCapturaImportaLosPreciosDeCompraLosGuardaYSale()
        Clasificaciones()
        Movimiento(9101, 19, 1, 40, 13, "2025-02-10")
        Movimiento(9101, 19, 1, 10, 12.5, "2025-03-01")
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Assert.True(forma.pnlMP.Visible)
            ' tsbCancelarSerieDev fills the grid with purchase prices: Resina, row 1 under its
            ' header, gets March's 12.50 rather than February's 13, and Tapa, with no purchase,
            ' gets 0.00.
            forma.tsbCancelarSerieDev.PerformClick()
            Assert.Equal("12.50", forma.dgvMp.Item(2, 1).Value)
            Assert.Equal("0.00", forma.dgvMp.Item(2, 2).Value)
            forma.tsbAceptarSerieDev.PerformClick()
            Assert.Equal(12.5, CostoDe(9101, 3), 2)
            ' Accepting writes March costs for all six products that have a classification.
            Assert.Equal("6", consulta.DevuelveValor("count(*)", "tblcostoclasif", "WHERE anioperiod=2025 AND costoper3 IS NOT NULL", "I"))
            Assert.False(forma.pnlMP.Visible)

            forma.tsbSalir.PerformClick()
            Assert.False(forma.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ConsultarMuestraElProrrateo()
        DatosDelProrrateo()
        Dim dialogos As List(Of String) = Nothing
        Using forma = Abrir(dialogos)
            Prorratear(forma, "1", 3)
            Assert.False(forma.dgvProrrateo.Visible)
            forma.ToolStripButton5.PerformClick()
            Assert.True(forma.dgvProrrateo.Visible)
            ' The first row of the prorating grid shows the service code S9301 under OP, Luz being
            ' the only service with factors in DatosDelProrrateo.
            Assert.Equal("S9301", forma.dgvProrrateo.Item("OP", 0).Value)
            Assert.Equal("Luz", forma.dgvProrrateo.Item("Servicio", 0).Value)
        End Using
    End Sub

End Class
