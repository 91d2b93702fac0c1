' Drives FrmPln02 through its planning actions against a seeded database, then reads back the rows
' each action leaves in planea_produccion, log_reprograma, seguimientolog, tiempome, planeaseries
' and admMovimientos. The constructor seeds the base data, links mold 7 to machine INY-01 for the
' component and registers a level-1 user. Tests that need another level call Usuario again before
' acting. Most tests prepare rows with Sql and Planeado, run their action through ConPartida,
' which opens the form, shows the order, selects the line and answers every dialog, and then check
' the results with Lee and Renglon. Planea mimics a user choosing the day and shift and then
' clicking plan.
Imports System.Data.SqlClient

''' <summary>
''' Las acciones de FrmPln02 sobre una partida: planear, borrar la planeación, baja virtual, serie
''' parcial, suspender, tiempos muertos y extra, y reasignar fechas.
''' </summary>
Public Class PruebasPln02Acciones

    ''' <summary>
    ''' Access key stored for the signed-in user and typed into mskAcceso; a different key must make
    ''' the form refuse the action.
    ''' </summary>
    Private Const CLAVE As String = "4321"
    ' El primer lunes después de hoy: empieza la semana de trabajo de las máquinas.
    Private ReadOnly lunes As Date = Today.AddDays(8 - Weekday(Today, FirstDayOfWeek.Monday))

    Public Sub New()
        DatosBasePln02()
        ' The 240 pieces per hour set here drive every hour figure asserted below, for example
        ' 1,200 pieces / 240 = 5 hours.
        Sql("INSERT INTO moldes_maquina (idprodu01, cve_molde, cve_maq, activa, ftrabajo, l_ensamble, ciclo, p_hora) VALUES (@p0, 7, 'INY-01', 1, 1, 0, 12, 240)", ID_COMPONENTE)
        ' Level 1 is the default; deletion, virtual removal and extra time tests raise it first.
        Usuario(1)
    End Sub

    ''' <summary>
    ''' El usuario que firmó (FrmPrincipal.Usuario) con la clave CLAVE y el nivel dado, en
    ''' tbl00001tk de CompacWAdmin.
    ''' </summary>
    Private Sub Usuario(nivel As Integer)
        ' The user table lives in CompacWAdmin, so the shared connection is switched there; the
        ' Finally switches it back to the company database even if an insert fails, because every
        ' later Sql and Lee call uses that connection.
        OdbConnection.CreaConnection("CompacWAdmin", OdbConnection.sTipoSistema)
        Try
            ' Emptying the table leaves a single user row, so the level written last is the one
            ' the form sees.
            Sql("DELETE FROM tbl00001tk")
            ' The iduser must match the user id in the settings, which is the user the form treats
            ' as signed in.
            Sql("INSERT INTO tbl00001tk (iduser, nombre, clave, acceso) VALUES (@p0, 'Planeador', @p1, @p2)", CInt(COMERCIAL.My.MySettings.Default.Usuario), CLAVE, nivel)
        Finally
            OdbConnection.CreaConnection(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sTipoSistema)
        End Try
    End Sub

    Private Function Lee(texto As String, ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        ' The connection is disposed as soon as the table is filled, so the returned DataTable
        ' holds no open connection.
        Using cn As SqlConnection = OdbConnection.getConnectionSQL()
            Dim adaptador As New SqlDataAdapter(texto, cn)
            For i As Integer = 0 To valores.Length - 1
                adaptador.SelectCommand.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            adaptador.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Renglon(orden As Integer, codigo As String, Optional serie As Integer = 1) As DataRow
        ' Rows(0) throws if no row matches, so a missing series fails the test at this point;
        ' serie defaults to 1.
        Return Lee("SELECT * FROM planea_produccion WHERE orden=@p0 AND codigo=@p1 AND serie=@p2", orden, codigo, serie).Rows(0)
    End Function

    ''' <summary>
    ''' Deja el renglón planeado en la máquina y el molde, del turno ini al fin.
    ''' </summary>
    Private Sub Planeado(orden As Integer, codigo As String, maquina As String, fi As Date, ti As Integer, ff As Date, tf As Integer, horas As Decimal)
        ' Fills every column the form reads for a planned line; producir=cantidad plans the whole
        ' quantity. The WHERE has no serie, so every series row of that order and code receives
        ' the same plan.
        Sql("UPDATE planea_produccion SET finicial=@p0, tinicial=@p1, ffinal=@p2, tfinal=@p3, maquina=@p4, molde='M-07', durhoras=@p5, producir=cantidad, dias=6, turnos=3, turno_ex=2, idturno=2, pxhora=240 WHERE orden=@p6 AND codigo=@p7",
            fi, ti, ff, tf, maquina, horas, orden, codigo)
    End Sub

    ''' <summary>
    ''' Abre la forma, muestra la orden y selecciona la partida; corre la acción respondiendo los
    ''' cuadros de diálogo con respuesta y devuelve sus textos.
    ''' </summary>
    Private Function ConPartida(orden As Integer, codigo As String, respuesta As DialogResult, accion As Action(Of FrmPln02)) As List(Of String)
        ' Responder runs the body, answers each dialog with respuesta and returns the dialog
        ' texts; the form is disposed before those texts come back, so tests read form values
        ' inside the action.
        Return Responder(respuesta, Sub()
                                        Using forma As FrmPln02 = AbrePln02()
                                            MuestraOrdenPln02(forma, orden)
                                            SeleccionaPartidaPln02(forma, codigo)
                                            accion(forma)
                                        End Using
                                    End Sub)
    End Function

    Private Sub Planea(forma As FrmPln02, fecha As Date, turno As Integer, Optional clave As String = CLAVE)
        ' Como el usuario, que escoge el día: cada selector conserva su hora.
        forma.dtpFechaI.Value = fecha + forma.dtpFechaI.Value.TimeOfDay
        forma.dtpFechaF.Value = fecha + forma.dtpFechaF.Value.TimeOfDay
        forma.txtTurnoI.Text = turno.ToString
        ' Raising the protected lost-focus handler runs the form's shift logic as if the user had
        ' tabbed out of the field.
        Disparar(forma.txtTurnoI, "OnLostFocus", EventArgs.Empty)
        forma.mskAcceso.Text = clave
        ' The form checks the key in mskAcceso when the plan button is clicked.
        forma.tstPlanear.PerformClick()
        ' Lets queued UI messages run before the caller reads the form.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PlanearParteDeUnaPartidaGuardaSuPlanYLasBitacoras()
        ' With 2,400 pieces on the line, planning 1,200 leaves part of it unplanned.
        Sql("UPDATE planea_produccion SET cantidad=2400 WHERE orden=@p0 AND codigo='CMP-1'", ORDEN_ASIGNAR)
        Dim mensaje As String = Nothing
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                                 forma.txtCantidadP.Text = "1200"
                                                                                 ' The lost-focus handler recalculates the hours from
                                                                                 ' the typed quantity; without it the plan would keep
                                                                                 ' the old figures.
                                                                                 Disparar(forma.txtCantidadP, "OnLostFocus", EventArgs.Empty)
                                                                                 Planea(forma, lunes, 1)
                                                                                 mensaje = forma.Mensajes.Text
                                                                             End Sub)
        ' An empty list shows that no dialog came up during the plan.
        Assert.Empty(dialogos)
        Dim r As DataRow = Renglon(ORDEN_ASIGNAR, "CMP-1")
        ' 1,200 de las 2,400 piezas a 240 por hora: 5 horas, un turno de 8 horas (tres turnos diarios).
        Assert.Equal(lunes, CDate(r("finicial")).Date)
        Assert.Equal(1, CInt(r("tinicial")))
        Assert.Equal(lunes, CDate(r("ffinal")).Date)
        Assert.Equal(1, CInt(r("tfinal")))
        Assert.Equal("INY-01", r("maquina").ToString.Trim)
        Assert.Equal("M-07", r("molde").ToString.Trim)
        Assert.Equal(1200D, CDec(r("producir")))
        Assert.Equal(5D, CDec(r("durhoras")))
        Assert.Equal(3, CInt(r("turnos")))
        Dim log = Lee("SELECT * FROM log_reprograma")
        Assert.Equal(1, log.Rows.Count)
        ' The log lot is the order number followed by P01.
        Assert.Equal(ORDEN_ASIGNAR & "P01", log.Rows(0)("lote").ToString)
        Assert.Equal(ID_COMPONENTE, CInt(log.Rows(0)("idprodu01")))
        Assert.Equal("Proceso Terminado... Puede continuar", mensaje)
    End Sub

    <Fact>
    Public Sub PlanearParteDeUnaPartidaPasaASeriesLoQueCuelgaDeSuSubensamble()
        ' The apostrophe in the product name makes sure names with quotes pass through the SQL the
        ' form builds.
        Sql("UPDATE planea_produccion SET cantidad=2400, producto=@p1 WHERE orden=@p0 AND codigo='CMP-1'", ORDEN_ASIGNAR, "Liner 1/2'")
        ' Bajo CMP-1, dos materiales y el subensamble SUB-1 (sección 7), que lleva otros dos; los nombres llevan apóstrofo.
        For Each r In {({"MP-1", "CMP-1", 3}), ({"MP-2", "CMP-1", 3}), ({"SUB-1", "CMP-1", 7}), ({"MP-3", "SUB-1", 3}), ({"MP-4", "SUB-1", 3})}
            ' Each tuple is code, parent and section; every row joins the same order, and its name
            ' is the code with 1/2' appended.
            PartidaPln02(ORDEN_ASIGNAR * 10 + 1, ORDEN_ASIGNAR, Today.AddDays(20), 3, 201, r(0) & " 1/2'", r(2), r(1), r(0), 1)
        Next
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                 forma.txtCantidadP.Text = "1200"
                                                                 Disparar(forma.txtCantidadP, "OnLostFocus", EventArgs.Empty)
                                                                 Planea(forma, lunes, 1)
                                                             End Sub)
        ' Only SUB-1 and the two materials under it reach planeaseries; MP-1 and MP-2 hang
        ' directly from CMP-1 and stay out. Sorting by codigo gives MP-3, MP-4, SUB-1.
        Assert.Equal({"MP-3 1/2'", "MP-4 1/2'", "SUB-1 1/2'"}, Lee("SELECT producto FROM planeaseries ORDER BY codigo").Rows.Cast(Of DataRow).Select(Function(f) f(0).ToString.Trim))
        Assert.Equal(1200D, CDec(Renglon(ORDEN_ASIGNAR, "CMP-1")("producir")))
    End Sub

    <Fact>
    Public Sub ElCambioDeMoldeSumaSusMinutosALasHoras()
        Dim horas As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                 ' Checking the mold change adds the mold's change
                                                                 ' time to the total computed when the quantity loses
                                                                 ' focus.
                                                                 forma.chkTCambioM.Checked = True
                                                                 forma.txtCantidadP.Text = "1000"
                                                                 Disparar(forma.txtCantidadP, "OnLostFocus", EventArgs.Empty)
                                                                 horas = forma.txtHTotales.Text
                                                             End Sub)
        ' 1,000 piezas a 240 por hora: 4 h 10 min (4.10); el molde M-07 cambia en 30 min (0.3).
        Assert.Equal("4.40", horas)
    End Sub

    <Fact>
    Public Sub PlanearElTerminadoPasaLaPartidaAPlaneada()
        ' CMP-1 is planned beforehand on another machine, INY-02, so that the finished product can
        ' be planned.
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-02", lunes, 1, lunes, 1, 4.1D)
        Dim mensaje As String = Nothing
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "PT-101", DialogResult.Yes, Sub(forma)
                                                                                  Planea(forma, lunes.AddDays(1), 1)
                                                                                  mensaje = forma.Mensajes.Text
                                                                              End Sub)
        Assert.Empty(dialogos)
        Assert.Equal("Proceso Terminado... Puede continuar", mensaje)
        Assert.Equal(lunes.AddDays(1), CDate(Renglon(ORDEN_ASIGNAR, "PT-101")("finicial")).Date)
        Dim seg = Lee("SELECT * FROM seguimientolog")
        Assert.Equal(1, seg.Rows.Count)
        Assert.Equal(4, CInt(seg.Rows(0)("estado")))
        Assert.Equal(1, CInt(seg.Rows(0)("partida")))
    End Sub

    <Fact>
    Public Sub UnaClaveEquivocadaNoPlanea()
        ' "0000" differs from CLAVE, so the plan must be refused silently: no dates, no log and no
        ' dialog.
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma) Planea(forma, lunes, 1, "0000"))
        Assert.True(IsDBNull(Renglon(ORDEN_ASIGNAR, "CMP-1")("finicial")))
        Assert.Equal(0, Lee("SELECT * FROM log_reprograma").Rows.Count)
        Assert.Empty(dialogos)
    End Sub

    <Fact>
    Public Sub UnPlanEncimadoRecorreAlQueOcupabaLaMaquina()
        PedidoPln02(5006, 21, 3)
        ' Order 5006 already holds INY-01 on Monday from shift 1 to 2 with 12 hours.
        Planeado(5006, "PT-101", "INY-01", lunes, 1, lunes, 2, 12)
        ' The new plan lands on the same machine and shift, so it overlaps the plan of order 5006.
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma) Planea(forma, lunes, 1))
        Dim movido As DataRow = Renglon(5006, "PT-101")
        ' Empieza en el turno siguiente al del plan nuevo y conserva sus 12 horas (dos turnos).
        Assert.Equal(lunes, CDate(movido("finicial")).Date)
        Assert.Equal(2, CInt(movido("tinicial")))
        Assert.Equal(lunes, CDate(movido("ffinal")).Date)
        Assert.Equal(3, CInt(movido("tfinal")))
        Assert.Equal(1, CInt(Renglon(ORDEN_ASIGNAR, "CMP-1")("tinicial")))
        ' Only the move of the displaced order is logged with option 32, under lot 5006P01.
        Dim log = Lee("SELECT * FROM log_reprograma WHERE opcion=32")
        Assert.Equal(1, log.Rows.Count)
        Assert.Equal("5006P01", log.Rows(0)("lote").ToString)
    End Sub

    <Fact>
    Public Sub LoRecorridoRecorreALosQueAlcanza()
        PedidoPln02(5006, 21, 3)
        PedidoPln02(5007, 21, 3)
        Planeado(5006, "PT-101", "INY-01", lunes, 1, lunes, 2, 12)
        ' Order 5007 follows right after, in shift 3 with 4 hours.
        Planeado(5007, "PT-101", "INY-01", lunes, 3, lunes, 3, 4)
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma) Planea(forma, lunes, 1))
        Dim primero As DataRow = Renglon(5006, "PT-101"), segundo As DataRow = Renglon(5007, "PT-101")
        Assert.Equal({lunes, lunes}, {CDate(primero("finicial")).Date, CDate(primero("ffinal")).Date})
        ' Order 5006 moves one shift later, to shifts 2 through 3, so it now takes the shift that
        ' 5007 was using.
        Assert.Equal({2, 3}, {CInt(primero("tinicial")), CInt(primero("tfinal"))})
        ' El segundo ya no cabe el lunes: pasa al primer turno del martes.
        Assert.Equal({lunes.AddDays(1), lunes.AddDays(1)}, {CDate(segundo("finicial")).Date, CDate(segundo("ffinal")).Date})
        Assert.Equal({1, 1}, {CInt(segundo("tinicial")), CInt(segundo("tfinal"))})
        ' One log entry for each order that was moved.
        Assert.Equal(2, Lee("SELECT * FROM log_reprograma WHERE opcion=32").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnPlanEncimadoConUnaOrdenEnProduccionSeRechaza()
        PedidoPln02(5006, 21, 3)
        ' Order 5006 started yesterday and runs until Monday shift 3, so a plan that overlaps it
        ' is rejected.
        Planeado(5006, "PT-101", "INY-01", Today.AddDays(-1), 1, lunes, 3, 100)
        ' The single dialog is answered with OK; the plan must stay empty and the order in
        ' production must keep its dates.
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.OK, Sub(forma) Planea(forma, lunes, 1))
        Assert.Equal({"Atención OK"}, dialogos)
        Assert.True(IsDBNull(Renglon(ORDEN_ASIGNAR, "CMP-1")("finicial")))
        Assert.Equal(Today.AddDays(-1), CDate(Renglon(5006, "PT-101")("finicial")).Date)
    End Sub

    <Fact>
    Public Sub BorrarLaPlaneacionLaDejaSinPlanear()
        ' Deletion is run with the user at level 5.
        Usuario(5)
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-01", lunes, 1, lunes, 1, 4.1D)
        Dim mensaje As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                  forma.mskAcceso.Text = CLAVE
                                                                  ' tstBOrden deletes the line's plan after checking
                                                                  ' the key.
                                                                  forma.tstBOrden.PerformClick()
                                                                  Application.DoEvents()
                                                                  mensaje = forma.Mensajes.Text
                                                              End Sub)
        Dim r As DataRow = Renglon(ORDEN_ASIGNAR, "CMP-1")
        Assert.True(IsDBNull(r("finicial")))
        Assert.Equal("", r("maquina").ToString.Trim)
        ' Deleting clears the start date and the machine, and sets producir back to 0.
        Assert.Equal(0D, CDec(r("producir")))
        Assert.Equal("Proceso Terminado... Puede continuar", mensaje)
    End Sub

    <Fact>
    Public Sub NoSeBorraUnaPlaneacionConMRP()
        Usuario(5)
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-01", lunes, 1, lunes, 1, 4.1D)
        ' With mrp set on the line, deletion is refused with a dialog and the Monday start stays
        ' in place.
        Sql("UPDATE planea_produccion SET mrp=1 WHERE codigo='CMP-1'")
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                                 forma.mskAcceso.Text = CLAVE
                                                                                 forma.tstBOrden.PerformClick()
                                                                                 Application.DoEvents()
                                                                             End Sub)
        Assert.Contains("Atención OK", dialogos)
        Assert.Equal(lunes, CDate(Renglon(ORDEN_ASIGNAR, "CMP-1")("finicial")).Date)
    End Sub

    <Fact>
    Public Sub LaBajaVirtualMarcaLaPartida()
        Usuario(5)
        ' The plan lies two and three days in the past when the line is removed virtually.
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-01", Today.AddDays(-3), 1, Today.AddDays(-2), 1, 4.1D)
        Dim mensaje As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                  forma.mskAcceso.Text = CLAVE
                                                                  forma.TstEVirtual.PerformClick()
                                                                  Application.DoEvents()
                                                                  mensaje = forma.Mensajes.Text
                                                              End Sub)
        ' The virtual removal only sets cancel_vir; the row itself stays.
        Assert.True(CBool(Renglon(ORDEN_ASIGNAR, "CMP-1")("cancel_vir")))
        Assert.Equal("Proceso Terminado... Puede continuar", mensaje)
    End Sub

    <Fact>
    Public Sub UnaSerieParcialPlaneaLoPendienteEnUnRenglonNuevo()
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-01", lunes, 1, lunes, 1, 2.3D)
        ' Marks 600 of the line as already produced and sets the group and status flags the
        ' partial series reads.
        Sql("UPDATE planea_produccion SET producir=600, subgrupo=0, bactiva=1, bestatus=0, idalmacen=1")
        Sql("UPDATE planea_produccion SET producto=@p0 WHERE codigo='CMP-1'", "Liner 1/2'")
        Dim boton As String = Nothing, mensaje As String = Nothing, serie As String = Nothing, cantidad As String = Nothing
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                                 ' The first click switches the button to Cancelar
                                                                                 ' and prepares series 2 with the pending amount,
                                                                                 ' 400.00, in txtCantidadP.
                                                                                 forma.tstSerie.PerformClick()
                                                                                 boton = forma.tstSerie.Text
                                                                                 mensaje = forma.Mensajes.Text
                                                                                 serie = forma.txtSerie.Text
                                                                                 cantidad = forma.txtCantidadP.Text
                                                                                 Planea(forma, lunes.AddDays(1), 1)
                                                                                 ' After the plan the same button reads Parc. Plan.
                                                                                 Assert.Equal("Parc. Plan.", forma.tstSerie.Text)
                                                                             End Sub)
        Assert.Empty(dialogos)
        Assert.Equal("Cancelar", boton)
        Assert.Equal("2", serie)
        Assert.Equal("400.00", cantidad)
        Dim nueva As DataRow = Renglon(ORDEN_ASIGNAR, "CMP-1", 2)
        Assert.Equal(400D, CDec(nueva("producir")))
        Assert.Equal(lunes.AddDays(1), CDate(nueva("finicial")).Date)
        Assert.Equal("INY-01", nueva("maquina").ToString.Trim)
        ' The series-1 row keeps its Monday plan; only the new series-2 row starts on Tuesday.
        Assert.Equal(lunes, CDate(Renglon(ORDEN_ASIGNAR, "CMP-1")("finicial")).Date)
    End Sub

    <Fact>
    Public Sub SuspenderAnotaElMotivoYQuitaElImporte()
        ' Concept 10 with clave SUSPENDIDA; the state label must show this clave after suspending.
        Sql("INSERT INTO tblconceptostk (ident, clave, descrip, ctipodoc) VALUES (10, 'SUSPENDIDA', @p0, 10)", "Suspendida")
        ' The series of the documents is blanked before the suspension is run.
        Sql("UPDATE admDocumentos SET CSERIEDOCUMENTO=''")
        ' A nonzero extra amount lets the test see that suspending sets it to 0.
        Sql("UPDATE admMovimientos SET CIMPORTEEXTRA1=50")
        Dim estado As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                  forma.mskAcceso.Text = CLAVE
                                                                  forma.cmdSuspender.PerformClick()
                                                                  Application.DoEvents()
                                                                  estado = forma.lblEstadoM.Text
                                                              End Sub)
        Dim log = Lee("SELECT * FROM seguimientolog")
        Assert.Equal(1, log.Rows.Count)
        Assert.Equal(10, CInt(log.Rows(0)("estado")))
        Assert.Equal(1, CInt(log.Rows(0)("motivo")))
        Assert.Equal(1, CInt(log.Rows(0)("partida")))
        Assert.Equal(0D, CDec(Lee("SELECT CIMPORTEEXTRA1 FROM admMovimientos WHERE CIDDOCUMENTO=@p0", ORDEN_ASIGNAR).Rows(0)(0)))
        Assert.Equal("SUSPENDIDA", estado)
    End Sub

    <Fact>
    Public Sub ElTiempoMuertoSeGuardaYPasaAlPlan()
        ' Concept 7 is the dead-time cause; the saved row must point to it through identtc.
        Sql("INSERT INTO tblconceptostk (ident, clave, descrip, ctipodoc) VALUES (7, 'PNOP', @p0, 70)", "Molde dañado")
        Dim total As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                  ' The dates and shift are set first so the dead time
                                                                  ' is recorded against Monday shift 1.
                                                                  forma.dtpFechaI.Value = lunes
                                                                  forma.dtpFechaF.Value = lunes
                                                                  forma.txtTurnoI.Text = "1"
                                                                  forma.mskAcceso.Text = CLAVE
                                                                  forma.cmdF3TM.PerformClick()
                                                                  ' cmdF3TM opens the dead-time panel in the form.
                                                                  Assert.True(forma.pnlTiemposMuertos.Visible)
                                                                  forma.txtTiempoME.Text = "2.5"
                                                                  forma.tstGuardar.PerformClick()
                                                                  total = forma.txtTotalTME.Text
                                                                  ' The total must be scrolled into view, not just
                                                                  ' filled in.
                                                                  Assert.True(EnVista(forma.txtTotalTME))
                                                                  ' Leaving the panel carries the 2.5 hours into the
                                                                  ' plan row's tmuerto.
                                                                  forma.tstSalirTM.PerformClick()
                                                                  Application.DoEvents()
                                                              End Sub)
        Dim tm = Lee("SELECT * FROM tiempome")
        Assert.Equal(1, tm.Rows.Count)
        ' Dead time is saved with tipo 1; extra time, below, with tipo 2.
        Assert.Equal(1, CInt(tm.Rows(0)("tipo")))
        Assert.Equal(2.5D, CDec(tm.Rows(0)("horas")))
        Assert.Equal(7, CInt(tm.Rows(0)("identtc")))
        Assert.Equal("2.50", total)
        Dim r As DataRow = Renglon(ORDEN_ASIGNAR, "CMP-1")
        Assert.Equal(2.5D, CDec(r("tmuerto")))
        Assert.Equal(lunes, CDate(r("finicial")).Date)
    End Sub

    <Fact>
    Public Sub ElTiempoExtraSeGuardaComoExtra()
        Usuario(2)
        ' Concept 8 is the extra-time cause; the user is at level 2 for this action.
        Sql("INSERT INTO tblconceptostk (ident, clave, descrip, ctipodoc) VALUES (8, 'PNOP', @p0, 72)", "Pedido urgente")
        Dim renglones As Integer = -1, total As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.Yes, Sub(forma)
                                                                  forma.mskAcceso.Text = CLAVE
                                                                  forma.cmdF3TE.PerformClick()
                                                                  forma.txtTiempoME.Text = "1.5"
                                                                  forma.tstGuardar.PerformClick()
                                                                  ' The grid must show exactly the one extra-time row
                                                                  ' just saved.
                                                                  renglones = forma.dgvTiemposMuertos.Rows.Count
                                                                  total = forma.txtTotalTME.Text
                                                              End Sub)
        Dim tm = Lee("SELECT * FROM tiempome")
        Assert.Equal(1, tm.Rows.Count)
        Assert.Equal(2, CInt(tm.Rows(0)("tipo")))
        Assert.Equal(8, CInt(tm.Rows(0)("identtc")))
        Assert.Equal(1, renglones)
        Assert.Equal("1.50", total)
    End Sub

    <Fact>
    Public Sub ReasignarElCicloFinalRecorreLoQueSigueEnLaMaquina()
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-02", lunes, 1, lunes, 1, 4.1D)
        ' PT-101 of the same order holds INY-01 on Monday shift 1, and order 5006 follows it in
        ' shifts 2 to 3.
        Planeado(ORDEN_ASIGNAR, "PT-101", "INY-01", lunes, 1, lunes, 1, 4.1D)
        PedidoPln02(5006, 21, 3)
        Planeado(5006, "PT-101", "INY-01", lunes, 2, lunes, 3, 12)
        Dim visible As Boolean, inicial As String = Nothing
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "PT-101", DialogResult.Yes, Sub(forma)
                                                                                  ' ToolStripButton1 opens the reassignment panel with
                                                                                  ' the current final shift, 1.
                                                                                  forma.ToolStripButton1.PerformClick()
                                                                                  visible = forma.pnlAsigFech.Visible
                                                                                  inicial = forma.txtTurnF2.Text
                                                                                  ' Moving the final shift to 2 makes the plan overlap
                                                                                  ' the next order on INY-01.
                                                                                  forma.txtTurnF2.Text = "2"
                                                                                  forma.mskAcceso.Text = CLAVE
                                                                                  ' ToolStripButton4 checks the key, applies the dates
                                                                                  ' and hides the panel.
                                                                                  forma.ToolStripButton4.PerformClick()
                                                                                  Application.DoEvents()
                                                                                  Assert.False(forma.pnlAsigFech.Visible)
                                                                              End Sub)
        Assert.True(visible)
        Assert.Equal("1", inicial)
        Assert.Equal(2, dialogos.Count)
        Dim propio As DataRow = Renglon(ORDEN_ASIGNAR, "PT-101")
        Assert.Equal(lunes, CDate(propio("ffinal")).Date)
        Assert.Equal(2, CInt(propio("tfinal")))
        ' El que seguía en INY-01 empieza después y conserva sus dos turnos.
        Dim siguiente As DataRow = Renglon(5006, "PT-101")
        ' With three shifts a day, 5006 now starts in shift 3 and its second shift wraps to
        ' Tuesday shift 1.
        Assert.Equal(lunes, CDate(siguiente("finicial")).Date)
        Assert.Equal(3, CInt(siguiente("tinicial")))
        Assert.Equal(lunes.AddDays(1), CDate(siguiente("ffinal")).Date)
        Assert.Equal(1, CInt(siguiente("tfinal")))
    End Sub

    <Fact>
    Public Sub ElPersonalAjustaLasPiezasPorHora()
        Planeado(ORDEN_ASIGNAR, "CMP-1", "INY-01", lunes, 1, lunes, 1, 4.1D)
        Dim piezas As String = Nothing
        ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.OK, Sub(forma)
                                                                 ' The pieces per hour are recalculated on the text
                                                                 ' change alone, with no lost-focus event.
                                                                 forma.TxtRecursoHumano.Text = "3"
                                                                 piezas = forma.txtpxHora.Text
                                                             End Sub)
        ' 240 piezas por hora con 2 personas: con 3 son 360.
        Assert.Equal("360", piezas)
    End Sub

    <Fact>
    Public Sub ElConceptoBuscadoCambiaLosPedidosCargados()
        ' Concept 4 has code PEDX; order 5007 is moved to it while the other orders keep theirs.
        Sql("INSERT INTO admConceptos (CIDCONCEPTODOCUMENTO, CIDDOCUMENTODE, CCODIGOCONCEPTO, CNOMBRECONCEPTO) VALUES (4, 2, @p0, @p1)", "PEDX", "Pedido de exportación")
        PedidoPln02(5007, 21, 3)
        Sql("UPDATE admDocumentos SET CIDCONCEPTODOCUMENTO=4 WHERE CFOLIO=5007")
        Dim concepto As String = Nothing, lineas5001 As Integer = -1, lineas5007 As Integer = -1
        ' A WinForms Timer ticks on the UI message loop, so it can fill in and confirm the search
        ' window that btnProd opens while the click is still being handled.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' Nothing is done until a search window is visible; the timer
                                   ' keeps polling every 200 ms.
                                   Dim busqueda = Application.OpenForms.OfType(Of FrmGen002_Busquedas).FirstOrDefault(Function(f) f.Visible)
                                   If busqueda Is Nothing Then Exit Sub
                                   busqueda.txtFiltro.Text = "PEDX"
                                   Disparar(busqueda, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                               End Sub
        reloj.Start()
        Using forma As FrmPln02 = AbrePln02()
            forma.btnProd.PerformClick()
            EsperaCargaPln02(forma)
            ' Stopping after the load keeps the timer from answering searches opened later.
            reloj.Stop()
            concepto = forma.txtCodConcep.Text
            MuestraOrdenPln02(forma, ORDEN_ASIGNAR)
            lineas5001 = forma.grdPartidas.Rows.Count
            MuestraOrdenPln02(forma, 5007)
            lineas5007 = forma.grdPartidas.Rows.Count
        End Using
        reloj.Dispose()
        Assert.Equal("PEDX", concepto)
        ' With PEDX selected only orders of that concept load, so ORDEN_ASIGNAR shows no lines and
        ' 5007 shows two.
        Assert.Equal(0, lineas5001)
        Assert.Equal(2, lineas5007)
    End Sub

    <Fact>
    Public Sub LaBitacoraYLaGraficaDelProductoSeAbren()
        ' A structure row with n_optimo 5000 gives the chart something to return through GCampo1.
        Sql("INSERT INTO estruc_producto (padre, codigo, idprodu01, n_optimo) VALUES ('0', 'CMP-1', @p0, 5000)", ID_COMPONENTE)
        Dim bitacora As Boolean, codigo As String = Nothing
        Dim dialogos = ConPartida(ORDEN_ASIGNAR, "CMP-1", DialogResult.OK, Sub(forma)
                                                                                forma.Tstbitacora.PerformClick()
                                                                                ' The log window must be visible while the action
                                                                                ' runs; its default instance is closed before the
                                                                                ' chart is opened.
                                                                                bitacora = Application.OpenForms.OfType(Of FrmGen09).Any(Function(f) f.Visible)
                                                                                COMERCIAL.My.MyProject.Forms.FrmGen09.Close()
                                                                                forma.tstGrafico.PerformClick()
                                                                                codigo = COMERCIAL.My.MyProject.Forms.FrmIng14.Gcodigo
                                                                            End Sub)
        Assert.True(bitacora)
        Assert.Equal(1, dialogos.Count)
        Assert.Equal("CMP-1", codigo)
        ' Opening the chart leaves the optimum and the product name in the shared fields of
        ' OdbConnection.
        Assert.Equal(5000D, CDec(OdbConnection.GCampo1))
        Assert.Equal("Liner 38mm", OdbConnection.GCampo2)
    End Sub

    <Fact>
    Public Sub ElCalendarioSaltaElDescansoYElMantenimiento()
        ' The calendar is tested directly on ClsFuncionesTK, without the form.
        Dim tk As New ClsFuncionesTK
        ' Seis días de tres turnos, el domingo sin turnos; 20 horas son tres turnos de 8.
        Dim sabado As Date = lunes.AddDays(5)
        ' Starting on Saturday shift 2, the 20 hours cannot go on Sunday, so the returned date is
        ' the following Monday; with the seventh argument set to True, Sunday is used.
        Assert.Equal(lunes.AddDays(7).ToShortDateString & "|1|20|3|3", tk.Verifica_Tiempos(sabado, 2, 6, 3, 0, 240, False, 2, "INY-01", 20, "", 0))
        ' Trabajando días no laborales, el domingo cuenta.
        Assert.Equal(lunes.AddDays(6).ToShortDateString & "|1|20|3|3", tk.Verifica_Tiempos(sabado, 2, 6, 3, 0, 240, True, 2, "INY-01", 20, "", 0))
        ' Un turno de mantenimiento de la máquina no se trabaja.
        Sql("INSERT INTO dias_no_laborales (fecha, turno, maquina) VALUES (@p0, 2, 'INY-01')", lunes)
        ' Starting Monday shift 1 with 10 hours, the returned date stays Monday and the shift
        ' moves to 3, skipping the blocked shift 2.
        Assert.Equal(lunes.ToShortDateString & "|3|10|2|2", tk.Verifica_Tiempos(lunes, 1, 6, 3, 0, 240, False, 2, "INY-01", 10, "", 0))
    End Sub

End Class
