Imports COMERCIAL.CLSSQLMasivo
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports System.ServiceModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports UpdateDBTP.OrdenCompraG
Partial Public Class FrmPln02
    Inherits Form

    'Procedimientos
    Private Sub SeleccionaReg()
        ' Fills the planning panel from the current row of grdPartidas. It works out the quantity
        ' still to plan, checks for grouping, unplanned child products and full reservation, then
        ' loads the molds and the machine and shift data for that product. Each check that fails
        ' shows a message and leaves through Exit Sub, so the controls keep whatever had been set
        ' before that point.
        Try
            LimpiaTiempos()

            ' CurrentRow is read directly from here on, so this block depends on the grid having a
            ' current row whenever it has rows.
            If grdPartidas.Rows.Count >= 1 Then
                Dim IdProdu01 As Integer = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
                Dim Proceso As String = grdPartidas.CurrentRow.Cells("PROCESO").Value
                Dim Ident As String = grdPartidas.CurrentRow.Cells("IDENT").Value
                ' The same selected order item is read twice by switching ValueMember, first for
                ' ORDEN and then for FOLIO, and the combo ends up keyed on FOLIO.
                cboOrdenP.ValueMember = "ORDEN"

                Dim ICVECI02 As String = Trim(cboOrdenP.SelectedValue)
                cboOrdenP.ValueMember = "FOLIO"
                Dim ICVECI03 As String = Trim(cboOrdenP.SelectedValue)
                Dim Reservados As String
                Dim Cancelado As String

                ' The cancelled-flag literal depends on the backend: AdminPAQ tables take the
                ' xBase logical .F., while the SQL backend compares against 0.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    Cancelado = ".F."
                Else
                    Cancelado = "0"
                End If
                ' With no orders loaded, the order text is cleared and nothing else is filled.
                If cboOrdenP.Items.Count = 0 Then
                    cboOrdenP.Text = ""
                    Exit Sub
                End If

                ' Sums PRODUCIR already planned for this product and process on non-cancelled rows
                ' whose rebuilt order key equals the order combo text. The key is STR(orden)+folio
                ' trimmed, then '->' and tipodoc, then '_' and seriedoc when a series exists; for
                ' example orden 15, folio A, tipodoc OP and seriedoc S1 give 15A->OP_S1. Quotes in
                ' the combo text are doubled so that they stay inside the literal.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    Reservados = ICLSDevuelveDts.DevuelveValor("SUM(PRODUCIR)", "planea_produccion", "WHERE IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc)))='" & cboOrdenP.Text.Trim.Replace("'", "''") & "'" & " AND IDPRODU01=" & IdProdu01 & " AND CANCEL_VIR =" & Cancelado & " AND proceso='" & Proceso & "'", "S")
                Else
                    ' Same sum in SQL Server syntax, with CASE in place of IIF; a NULL seriedoc is
                    ' treated like an empty series.
                    Reservados = ICLSDevuelveDts.DevuelveValor("SUM(PRODUCIR)", "planea_produccion", "where CASE WHEN (seriedoc='' or seriedoc IS NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc)) END ='" & cboOrdenP.Text.Trim.Replace("'", "''") & "'" & " AND IDPRODU01=" & IdProdu01 & " AND CANCEL_VIR =" & Cancelado & " AND proceso='" & Proceso & "'", "S")
                End If
                ' DevuelveValor returns text, so a missing sum arrives as an empty string or as
                ' "NULL" and is turned into 0 so that CDbl below can read it.
                If Reservados = "" Or Reservados = "NULL" Then
                    Reservados = 0
                End If
                ' MOVDESTINO of 1 or more is treated as the number of a grouping order. That
                ' order's start date is shown, the mold and machine fields are blanked, and
                ' planning stops for this row.
                Dim ValorMRP As Integer = CInt(FormatNumber(grdPartidas.CurrentRow.Cells("MOVDESTINO").Value, 0))
                If ValorMRP >= 1 Then
                    Dim FPlan As Date = ICLSDevuelveDts.DevuelveValor("Finicial", "Planea_produccion", "Where orden = " & ValorMRP & " and idprodu01 = " & IdProdu01, "D")
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Este producto se encuentra agrupado en la orden agrupadora: " & Trim(Str(ValorMRP)) & " Fecha de Producción: " & FPlan)
                    cboMolde.Text = ""
                    txtMolde.Text = ""
                    cboMaquina.Text = " "
                    txtMaquina.Text = ""
                    Exit Sub
                Else
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, " ")
                End If
                TxtTotal.Text = FormatNumber(grdPartidas.CurrentRow.Cells("CANTIDAD").Value, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.False, TriState.UseDefault)
                ' Remaining quantity = CANTIDAD - (RESERVADO + already planned). For example, 1000
                ' - (200 + 300) = 500.
                txtProducir.Text = FormatNumber(grdPartidas.CurrentRow.Cells("CANTIDAD").Value - (grdPartidas.CurrentRow.Cells("RESERVADO").Value + CDbl(Reservados)), OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                txtReservados.Text = FormatNumber(grdPartidas.CurrentRow.Cells("RESERVADO").Value, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                txtRH.Text = grdPartidas.CurrentRow.Cells("RECHUMANO").Value
                TxtRecursoHumano.Text = grdPartidas.CurrentRow.Cells("RECHUMANO").Value

                ' In "Parc. Plan." mode the previous quantity is the row's own PRODUCIR; otherwise
                ' it is the remaining quantity just computed.
                If tstSerie.Text = "Parc. Plan." Then
                    txtCantidadp_Ant.Text = FormatNumber(grdPartidas.CurrentRow.Cells("PRODUCIR").Value, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                Else
                    txtCantidadp_Ant.Text = txtProducir.Text
                End If


                txtTMuerto.Text = FormatNumber(grdPartidas.CurrentRow.Cells("TMUERTO").Value, OdbConnection.iDecimalesUnidades, TriState.False, TriState.False, TriState.True)
                txtdSemana.Text = FormatNumber(grdPartidas.CurrentRow.Cells("DIAS").Value, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

                If tstSerie.Text = "Parc. Plan." Then
                    txtSerie.Text = grdPartidas.CurrentRow.Cells("SERIE").Value
                Else
                    txtSerie.Text = txtSerie.Text
                End If
                ' Quantity to plan: when nothing remains it falls back to the row's PRODUCIR; when
                ' nothing is reserved or planned yet (total equals remaining) it is the remaining
                ' quantity; in partial-plan mode it is the row's PRODUCIR; otherwise it is again
                ' the remaining quantity. These comparisons work on formatted text, converted
                ' implicitly.
                If txtProducir.Text = 0 Then
                    txtCantidadP.Text = FormatNumber(grdPartidas.CurrentRow.Cells("PRODUCIR").Value, OdbConnection.iDecimalesUnidades, TriState.False, TriState.True, TriState.UseDefault)
                ElseIf TxtTotal.Text = txtProducir.Text Then
                    txtCantidadP.Text = FormatNumber(txtProducir.Text, OdbConnection.iDecimalesUnidades, TriState.False, TriState.UseDefault, TriState.UseDefault)
                ElseIf tstSerie.Text = "Parc. Plan." Then
                    txtCantidadP.Text = FormatNumber(grdPartidas.CurrentRow.Cells("PRODUCIR").Value, OdbConnection.iDecimalesUnidades, TriState.False, TriState.False, TriState.UseDefault)
                Else
                    txtCantidadP.Text = FormatNumber(txtProducir.Text, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
                'Consulta las operaciones/partidas
                Dim Padresito As String = Trim(grdPartidas.CurrentRow.Cells("CODIGO").Value)
                Dim Actual As String
                Dim Codigop As String
                ' Scans every row for children of this product, meaning rows whose PADRE equals
                ' this row's CODIGO. Because rows are visited in grid order, a later child's dates
                ' overwrite an earlier one's.
                For x = 0 To grdPartidas.Rows.Count - 1
                    Actual = Trim(grdPartidas.Rows(x).Cells("PADRE").Value)
                    Codigop = Trim(grdPartidas.Rows(x).Cells("CCODIGOP01").Value)
                    If Trim(Padresito) = Trim(Actual) Then
                        ' A child flagged ASIGNA_T and not grouped must already have a start date.
                        ' If it has none, the parent is blocked and the missing child code is
                        ' named.
                        If grdPartidas.Rows(x).Cells("ASIGNA_T").Value = True Then
                            If grdPartidas.Rows(x).Cells("Movdestino").Value = 0 Then
                                Dim FEstimada As String
                                FEstimada = grdPartidas.Rows(x).Cells("FINICIAL").Value.ToString
                                If FEstimada = "" Then
                                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Falta planear el producto: " & Codigop)
                                    cboMolde.Text = ""
                                    txtMolde.Text = ""
                                    cboMaquina.Text = " "
                                    txtMaquina.Text = ""
                                    Exit Sub
                                End If
                            Else
                            End If
                        Else
                            ' For other children, both date pickers move to the server date if the
                            ' child is grouped, or to the child's FFINAL if it has one; with no
                            ' FFINAL they keep their value.
                            If grdPartidas.Rows(x).Cells("Movdestino").Value >= 1 Then
                                dtpFechaI.Value = ICLSLlenaControl.FechaServer
                                dtpFechaF.Value = ICLSLlenaControl.FechaServer
                            Else
                                Dim FFinal As String
                                FFinal = grdPartidas.Rows(x).Cells("FFINAL").Value.ToString
                                If FFinal <> "" Then
                                    dtpFechaI.Value = grdPartidas.Rows(x).Cells("FFINAL").Value
                                    dtpFechaF.Value = grdPartidas.Rows(x).Cells("FFINAL").Value
                                Else
                                End If
                            End If
                        End If
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
                    Else
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
                    End If
                Next
                ' Both sides are formatted text, so this matches when the whole quantity is
                ' reserved; the resources panel is then disabled.
                If txtReservados.Text = TxtTotal.Text Then
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No se puede planear un producto reservado")
                    pnlRecursos.Enabled = False
                    Exit Sub
                End If
                ' With a partial reservation, the quantity to plan is replaced by total minus
                ' reserved (1000 - 200 = 800), which overrides the choice made above.
                If txtReservados.Text > 0 Then
                    txtCantidadP.Text = FormatNumber(TxtTotal.Text - txtReservados.Text, OdbConnection.iDecimalesUnidades, TriState.False, TriState.UseDefault, TriState.False)
                End If
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
                pnlRecursos.Enabled = True
                If grdPartidas.CurrentRow.Cells("BNOLABORAL").Value = True Then
                    chkNoLaboral.Checked = True
                Else
                    chkNoLaboral.Checked = False
                End If
                txtpxHora.Text = grdPartidas.CurrentRow.Cells("PXHORA").Value
                txtHTotales.Text = grdPartidas.CurrentRow.Cells("DURHORAS").Value

                ' Non-positive MRP values are shown as "0".
                If grdPartidas.CurrentRow.Cells("MRP").Value > 0 Then
                    txtMRP.Text = FormatNumber(grdPartidas.CurrentRow.Cells("MRP").Value, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                Else
                    txtMRP.Text = "0"
                End If


                Dim Molde_Ant As String = ""
                Dim Maquina_Ant As String = ""

                chkTCambioM.Checked = False

                Dim iIdent As Integer = grdPartidas.CurrentRow.Cells("IDENT").Value
                txtSufijo.Text = grdPartidas.CurrentRow.Cells("SUFIJO").Value
                ' Only partial-plan mode restores the row's previous mold, machine and change-time
                ' flag. Blank values send the code to the fresh-selection branch further down.
                If tstSerie.Text = "Parc. Plan." Then
                    Molde_Ant = Trim(grdPartidas.CurrentRow.Cells("MOLDE").Value)
                    Maquina_Ant = Trim(grdPartidas.CurrentRow.Cells("MAQUINA").Value)
                    chkTCambioM.Checked = grdPartidas.CurrentRow.Cells("BTCAMBIOM").Value
                Else
                    Molde_Ant = ""
                    Maquina_Ant = ""
                    chkTCambioM.Checked = False
                End If


                ' The combos are emptied and their text cleared before rebinding, so no selection
                ' from the previous row survives.
                ICLSLlenaControl.LimpiaCombo(cboMolde, dttMoldesNomb)
                cboMolde.Text = ""
                txtMolde.Text = ""

                ICLSLlenaControl.LimpiaCombo(cboMaquina, dttMaquinasNomb)
                cboMaquina.Text = ""
                txtMaquina.Text = ""
                ' ValueMember is set to the mold code before binding, so SelectedValue works on
                ' CODIGO_MO.
                cboMolde.ValueMember = "CODIGO_MO"
                ' Loads active molds (ESTADO=1) linked to this product through active
                ' MOLDES_MAQUINA rows. The display column reads "name->Cavidades:n", and the
                ' AdminPAQ form uses ALLTRIM and .T. where SQL uses RTRIM/LTRIM and 1.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    dttMoldesNomb = ICLSDevuelveDts.DevuelveDTS("DISTINC MO.CODIGO_M AS CODIGO_MO, ALLTRIM(MO.NOMBRE)+ '->Cavidades:' +ALLTRIM(STR(MO.N_CAV)) AS NOMBRE_MO, MO.ID_MOLDE, MO.N_CAV, MO.NOMBRE, MO.TCAMBIOM, INTEGRADOR", "MOLDES MO INNER JOIN MOLDES_MAQUINA MQ ON MO.ID_MOLDE=MQ.CVE_MOLDE AND MO.ESTADO=1 LEFT JOIN ESTRUC_PRODUCTO ET ON MQ.CVE_MOLDE=ET.ID_MOLDE", " WHERE MQ.ACTIVA = .T. AND MQ.IDPRODU01=" & IdProdu01 & " ORDER BY CODIGO_M ASC", 0).Tables(0)
                Else
                    dttMoldesNomb = ICLSDevuelveDts.DevuelveDTS("distinct MO.CODIGO_M AS CODIGO_MO, RTRIM(LTRIM(MO.NOMBRE))+'->Cavidades:'+RTRIM(LTRIM(STR(MO.N_CAV))) AS NOMBRE_MO, MO.ID_MOLDE, MO.N_CAV, MO.NOMBRE, MO.TCAMBIOM, INTEGRADOR", "MOLDES MO INNER JOIN MOLDES_MAQUINA MQ ON MO.ID_MOLDE=MQ.CVE_MOLDE AND MO.ESTADO=1 LEFT JOIN ESTRUC_PRODUCTO ET ON MQ.CVE_MOLDE=ET.ID_MOLDE", " WHERE MQ.ACTIVA = 1 AND MQ.IDPRODU01=" & IdProdu01 & " ORDER BY CODIGO_M ASC", 0).Tables(0)
                End If
                cboMolde.DataSource = dttMoldesNomb
                ' Without a usable mold the method stops here, and the panels keep their earlier
                ' enabled state.
                If dttMoldesNomb.Rows.Count > 0 = False Then
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No existen moldes disponibles para este producto, favor de revisar con Ingenieria")
                    Exit Sub
                End If
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
                ' Fresh selection: the day, shift and rate fields are reset to 0. The default
                ' mold's display name is copied into txtMolde by briefly switching ValueMember to
                ' NOMBRE_MO and back to CODIGO_MO, then DatosMaquina and Selecciona_Maquina
                ' continue from that mold.
                If Molde_Ant = "" Or Maquina_Ant = "" Then
                    txtdSemana.Text = "0"
                    txtTurnoE.Text = "0"
                    txtturnos.Text = "0"
                    txtpxHora.Text = "0"
                    chkNoLaboral.Checked = False
                    txtTurnoI.Text = "0"
                    txtTurnoF.Text = "0"
                    cboMolde.ValueMember = "NOMBRE_MO"
                    txtMolde.Text = Trim(cboMolde.SelectedValue)
                    cboMolde.ValueMember = "CODIGO_MO"
                    DatosMaquina()
                    Selecciona_Maquina()
                Else
                    ' Restores the saved mold by code and copies its display name, then calls
                    ' DatosMaquina before setting the machine. The machine is selected with the
                    ' combo's current ValueMember, and its name is read through NOMBRE_MAQ before
                    ' ValueMember ends on CLAVE_MAQ.
                    cboMolde.SelectedValue = Molde_Ant
                    cboMolde.ValueMember = "NOMBRE_MO"
                    txtMolde.Text = Trim(cboMolde.SelectedValue)
                    cboMolde.ValueMember = "CODIGO_MO"
                    DatosMaquina()
                    cboMaquina.SelectedValue = Maquina_Ant
                    cboMaquina.ValueMember = "NOMBRE_MAQ"
                    txtMaquina.Text = Trim(cboMaquina.SelectedValue)
                    cboMaquina.ValueMember = "CLAVE_MAQ"
                    ' The machine's shift cycle comes from GRUPOS joined to TBLTURNOS. With no
                    ' group the time fields are cleared and planning stops; with several rows, the
                    ' loop leaves the last row's values.
                    Dim DtsTurno As DataTable = ICLSDevuelveDts.DevuelveDTS("TT.NOMBREGRUP, TT.DIACOMPLET, TT.TURNODIARI, TT.DIAADI, TT.TURNOADI, TT.IDTURNO", "TBLTURNOS TT INNER JOIN GRUPOS GP ON TT.IDTURNO=GP.IDTURNO", " WHERE GP.MAQUINA='" & Maquina_Ant & "'", 0).Tables(0)
                    If DtsTurno.Rows.Count < 1 Then
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El Centro de trabajo no tiene asociado un Ciclo en el catalogo de Grupos")
                        LimpiaTiempos()
                        Exit Sub
                    Else

                        For Each Rw As Object In DtsTurno.Rows
                            txtDiaAdicional.Text = Rw.Item("DIAADI")
                            txtGturnos.Text = Rw.Item("NOMBREGRUP")
                            txtIdGTurnos.Text = Rw.Item("IDTURNO")
                        Next

                    End If
                    ' The saved schedule for the row (days, shifts, extra shift, dates and
                    ' start/end shift) is put back into the controls.
                    txtdSemana.Text = grdPartidas.CurrentRow.Cells("DIAS").Value
                    txtturnos.Text = grdPartidas.CurrentRow.Cells("TURNOS").Value
                    txtTurnoE.Text = grdPartidas.CurrentRow.Cells("TURNO_EX").Value
                    dtpFechaI.Value = grdPartidas.CurrentRow.Cells("FINICIAL").Value
                    dtpFechaF.Value = grdPartidas.CurrentRow.Cells("FFINAL").Value
                    txtTurnoI.Text = grdPartidas.CurrentRow.Cells("TINICIAL").Value
                    txtTurnoF.Text = grdPartidas.CurrentRow.Cells("TFINAL").Value
                End If

                'ASIGNACION DE ORDEN
                If grdPartidas.CurrentRow.Cells("CANCEL_VIR").Value = True Then
                    pnlSerie.Enabled = False
                    pnlRecursos.Enabled = False
                    pnlSemana.Enabled = False
                    pnlpxh.Enabled = False
                    pnlfechas.Enabled = False
                    pnlproduccion.Enabled = False
                Else
                    pnlSerie.Enabled = True
                    pnlRecursos.Enabled = True
                    pnlSemana.Enabled = True
                    pnlpxh.Enabled = True
                    pnlfechas.Enabled = True
                    pnlproduccion.Enabled = True
                End If

                ' The mold id is looked up from the mold code shown in the combo, and the machine
                ' key is taken from the machine combo text. Together with the product they select
                ' ftrabajo from moldes_maquina.
                Dim IdMolde As String = ICLSDevuelveDts.DevuelveValor("id_molde", "moldes", "WHERE codigo_m='" & cboMolde.Text.Trim.Replace("'", "''") & "'", "S")
                Dim IdMaquina As String = cboMaquina.Text.Trim
                Dim StrNominaTrab As String = ICLSDevuelveDts.DevuelveValor("ftrabajo", "moldes_maquina", "WHERE idprodu01=" & IdProdu01 & " AND cve_molde=" & IdMolde & " AND cve_maq='" & IdMaquina & "'", "S").Trim

                ' An ftrabajo of "3" enables the end date picker and disables the end shift field;
                ' any other value leaves both as they were.
                If StrNominaTrab = "3" Then
                    dtpFechaF.Enabled = True
                    txtTurnoF.Enabled = False

                Else
                End If
                ' A zero rate per hour only triggers a warning about the production cycle
                ' assignment.
                If txtpxHora.Text = 0 Then
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Favor de revisar la asignación de ciclos de producción")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Any exception is only shown to the user, so the controls stay as far as the method
            ' got before the error.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
