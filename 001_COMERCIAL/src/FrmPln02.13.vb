Imports UpdateDBTP.BasesDeDatos
Imports COMERCIAL.ConsultaPreBD_Tkeys
Imports System.ServiceModel
Imports COMERCIAL.TK_Planeacion
Imports COMERCIAL.Concentrar
Imports COMERCIAL.FncTkeysPT
Imports COMERCIAL.ProcOficiales
Imports COMERCIAL.FncTkeys
Imports COMERCIAL.TK_Conta
Imports COMERCIAL.TK_Servicio
Imports System.Drawing.Printing
Imports UpdateDBTP
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports System.Net.Http
Imports COMERCIAL.myDlls

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

    ''' <summary>
    ''' Saves the planning of the selected grid row onto a machine and mold. It checks the access
    ''' code and the required fields, refuses dates blocked in dias_no_laborales, and warns about
    ''' parent and child date conflicts. For non-assembly machines it asks Revisa_Ocupacion which
    ''' planned rows must move, and cascades through them. It then updates existing
    ''' Planea_produccion rows (partial-plan mode) or inserts a new series. Finally it rewrites the
    ''' dates of every displaced row and its children, writes log entries, reloads the form, and
    ''' restores the previous order and row selection.
    ''' </summary>
    Private Sub GuardaPlaneacion()
        'ACTUALIZAR         opcion 32
        'GUARDA             opcion 31
        Dim status As Byte
        ' Holds the result of the most recent Act_Fechas call. It starts at 0, so if no row is
        ' ever passed to Act_Fechas, the following check still sees 0 and the save stops.
        Dim ResFechas As Byte
        Try
            Dim Opc As Byte
            ' When SelOrden returns True, the method returns before anything is validated or
            ' written.
            If SelOrden() = True Then Exit Sub
            ' Only status 1 from ValidaUsuario lets the save go on. Any other value skips the
            ' whole block silently: no message, and the grid and series mode are not reset at the
            ' end.
            status = ValidaUsuario(Trim(mskAcceso.Text))
            If status = 1 Then
                ' Or does not short-circuit, so every comparison is evaluated. The numeric boxes
                ' are compared with 0 through implicit conversion of their text.
                If cboMolde.Text = "" Or cboMaquina.Text = "" Or txtTurnoI.Text = 0 Or txtCantidadP.Text = "" Or txtCantidadP.Text = 0 Or txtdSemana.Text = 0 Or txtturnos.Text = 0 Or txtpxHora.Text = 0 Then
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Error... Faltan datos necesarios para la operación", 3)
                    Exit Sub
                End If
                ' REVISAMOS OCUPACION DE MAQUINA
                Dim DTdatos As DataTable
                ' Am receives whatever the Ftrabajo column of the selected machine row holds.
                Dim Am As Integer
                Dim Fecha As Date

                ' Changing ValueMember makes SelectedValue return a different column of the
                ' selected machine row. Here that column decides whether the start date must not
                ' be after the end date.
                cboMaquina.ValueMember = "Ftrabajo"
                Am = cboMaquina.SelectedValue
                ' Only machines whose Ftrabajo value is 1 get the start-after-end check; for other
                ' machines the two pickers are not compared here.
                If Am = 1 Then
                    If dtpFechaI.Value > dtpFechaF.Value Then
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Error... La fecha inicial debe de ser menor a la fecha final", 3)
                        Exit Sub
                    End If
                End If

                ' Only the date from the start picker takes part in the non-working-day lookup;
                ' the end date is not checked against it.
                Fecha = dtpFechaI.Value

                ' OdbConnection.sTipoSistema picks the SQL dialect used throughout. The matching
                ' branch writes {^yyyy/MM/dd} date literals and .T./.F. logicals; the other branch
                ' writes quoted date strings and 0/1 values. Both queries here look for a
                ' non-working-day row for the start date, this machine and the start shift.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    DTdatos = ICLSDevuelveDts.DevuelveDTS("*", "dias_no_laborales", "WHERE fecha =" & Fecha.ToString("{^yyyy/MM/dd}") & " and maquina='" & cboMaquina.Text.Trim & "' and turno=" & txtTurnoI.Text, 0).Tables(0)
                Else
                    DTdatos = ICLSDevuelveDts.DevuelveDTS("*", "dias_no_laborales", "WHERE fecha = '" & Fecha.ToString("yyyyMMdd") & "' and maquina='" & cboMaquina.Text.Trim & "' and turno=" & txtTurnoI.Text, 0).Tables(0)
                End If

                ' Any matching row means a maintenance entry exists for that date, machine and
                ' shift, so planning is refused before any further reads.
                If DTdatos.Rows.Count > 0 Then
                    MsgBox("No se puede planear ya que existe un mantenimiento con esta máquina en esta fecha y en este ciclo!!!")
                    Exit Sub
                End If

                ' The values below all come from the grid's current row, so a row must be
                ' selected. Ident is reused later to read subgrupo and related flags when
                ' inserting a new series.
                Dim Ident As String = grdPartidas.CurrentRow.Cells("IDENT").Value
                Dim iTurnoI As Integer = Me.txtTurnoI.Text
                ' Going through ToShortDateString and back drops the time of day, so dfecha
                ' compares by date only.
                Dim dfecha As Date = Me.dtpFechaI.Value.ToShortDateString
                Dim sCodigoP As String = Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value)
                Dim sPadre As String = Trim(grdPartidas.CurrentRow.Cells("Padre").Value)
                Dim sCodigo As String = Trim(grdPartidas.CurrentRow.Cells("Codigo").Value)
                Dim iIdProdu01 As Integer = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
                Dim sProceso As String = grdPartidas.CurrentRow.Cells("PROCESO").Value
                Dim Serie As Int16

                ' In partial-plan mode the series is the one already stored in the grid row; when
                ' adding a series, it comes from the series text box.
                If tstSerie.Text = "Parc. Plan." Then
                    Serie = grdPartidas.CurrentRow.Cells("SERIE").Value
                Else
                    Serie = txtSerie.Text
                End If


                ' bEnsamble is read through the L_Ensamble column. When it is True, the occupation
                ' check and the displacement cascade below are skipped entirely.
                cboMaquina.ValueMember = "L_Ensamble"
                Dim bEnsamble As Boolean
                bEnsamble = cboMaquina.SelectedValue
                ' ValueMember is left on CLAVE_MAQ. Every later UPDATE and INSERT writes
                ' Trim(cboMaquina.SelectedValue) into MAQUINA and relies on this column being
                ' selected.
                cboMaquina.ValueMember = "CLAVE_MAQ"
                Dim Maq As String = Trim(cboMaquina.SelectedValue)


                ' The lot value of the selected order comes through the Lote column. The full
                ' value is kept in sLoteR, whose underscore suffix later selects seriedoc.
                cboOrdenP.ValueMember = "Lote"
                Dim Lote As String = Trim(cboOrdenP.SelectedValue)

                Dim sLoteR As String
                sLoteR = Lote
                ' Lote keeps only the text before the first hyphen, e.g. "500123-X" becomes
                ' "500123". With no hyphen, IndexOf returns -1, Substring throws, and the Catch
                ' shows the message.
                Lote = Lote.Substring(0, Lote.IndexOf("-"))


                ' The mold combo's value column is set to the mold code before the short code is
                ' cut from it.
                cboMolde.ValueMember = "CODIGO_MO"
                ' Mid from position 6 drops the first five characters of the trimmed mold code,
                ' e.g. "ABCDE123" gives "123". This short form is what Revisa_Ocupacion receives.
                Dim iMolde As String = Mid(Trim(cboMolde.SelectedValue), 6)


                ' The chosen motive is only passed on to the reprogramming log entries written at
                ' the end.
                Dim iMotivoHE As Integer = cboMotivoHE.SelectedValue


                ' Parent check: scans every grid row for the one whose CODIGO equals this row's
                ' Padre. If that parent is already assigned (ASIGNA_T True) and its start date is
                ' on or before the new start, the user is asked whether to go on.
                Dim ninicio As Integer = grdPartidas.Rows.Count - 1
                For r = 0 To ninicio
                    If Trim(grdPartidas.Rows(r).Cells("CODIGO").Value) = sPadre Then
                        Dim fi As String
                        ' A DBNull start date counts as empty. A value whose text equals the
                        ' midnight string is also skipped, so rows without a real start date never
                        ' prompt.
                        If IsDBNull(grdPartidas.Rows(r).Cells("FINICIAL").Value) Then
                            fi = ""
                        Else
                            fi = grdPartidas.Rows(r).Cells("FINICIAL").Value
                        End If
                        If fi <> "" Then
                            If fi <> "12:00:00 a.m." Then
                                ' The parent's start is reduced to its short date text and
                                ' compared with dfecha through implicit conversion, so only the
                                ' date matters.
                                If grdPartidas.Rows(r).Cells("FINICIAL").Value.ToShortDateString <= dfecha And grdPartidas.Rows(r).Cells("ASIGNA_T").Value = True Then
                                    Dim resp As Integer
                                    resp = MessageBox.Show("El Producto " & sCodigoP & " Tiene una fecha igual o mayor a la de su padre" & vbCr & "¿Desea programar la Orden?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                    ' 7 is the numeric value of No in MsgBoxResult and
                                    ' DialogResult, so answering No abandons the save with nothing
                                    ' written.
                                    If resp = 7 Then
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next

                ' Child check: for rows whose PADRE equals this row's Codigo, a child not yet
                ' assigned (ASIGNA_T False) whose start is on or after the new start also asks for
                ' confirmation. Answering No aborts.
                Dim nFin As Integer = grdPartidas.Rows.Count - 1
                For rr = 0 To nFin
                    If Trim(grdPartidas.Rows(rr).Cells("PADRE").Value) = sCodigo Then
                        Dim fi As String
                        If IsDBNull(grdPartidas.Rows(rr).Cells("FINICIAL").Value) Then
                            fi = ""
                        Else
                            fi = grdPartidas.Rows(rr).Cells("FINICIAL").Value
                        End If
                        If fi <> "" Then
                            If fi <> "12:00:00 a.m." Then
                                If grdPartidas.Rows(rr).Cells("FINICIAL").Value >= dfecha And grdPartidas.Rows(rr).Cells("ASIGNA_T").Value = False Then
                                    Dim resp As Integer
                                    resp = MessageBox.Show("El Producto " & sCodigoP & " Tiene una fecha igual o menor a la de su hijo" & vbCr & "¿Desea programar la Orden?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                    If resp = 7 Then
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next


                ' CALCULA_TIEMPOS runs before the end shift and the shift count are read from
                ' their text boxes, so those reads see whatever values it leaves there.
                CALCULA_TIEMPOS()
                Dim iTurnoF As Int16 = txtTurnoF.Text
                ' Taken from the start-date picker with the time dropped. This is the date passed
                ' first to Revisa_Ocupacion.
                Dim dfechaF As Date = Me.dtpFechaI.Value.ToShortDateString
                Dim iturnos As Int16 = txtturnos.Text
                ' dtResultadoOp collects the rows whose schedule changed; dtRegACambiar holds the
                ' rows Revisa_Ocupacion reports as needing to move. Both tables have exactly the
                ' same columns in the same order, which ImportRow relies on when rows are copied
                ' from one to the other.
                Dim dtResultadoOp As New DataTable
                dtResultadoOp.Columns.Add(New DataColumn("Ident", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Orden", GetType(Long)))
                dtResultadoOp.Columns.Add(New DataColumn("Folio", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("Serie", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Ccodigop01", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("Fecha_Ini", GetType(Date)))
                dtResultadoOp.Columns.Add(New DataColumn("Turno_Ini", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Fecha_Fin", GetType(Date)))
                dtResultadoOp.Columns.Add(New DataColumn("Turno_Fin", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Dias", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Turnos", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Turno_ex", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("BnoLaboral", GetType(Boolean)))
                dtResultadoOp.Columns.Add(New DataColumn("BManto", GetType(Boolean)))
                dtResultadoOp.Columns.Add(New DataColumn("DurHoras", GetType(Double)))
                dtResultadoOp.Columns.Add(New DataColumn("Horas_ext", GetType(Double)))
                dtResultadoOp.Columns.Add(New DataColumn("Molde", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("Maquina", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("IdProdu01", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Proceso", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("LEnsamble", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("Codigo", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("Padre", GetType(String)))
                dtResultadoOp.Columns.Add(New DataColumn("RevisadoT", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("RevisadoMM", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("IdTurno", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("TMuerto", GetType(Integer)))
                dtResultadoOp.Columns.Add(New DataColumn("Tipodoc", GetType(String)))
                ' Must keep the same column list as dtResultadoOp above. Adding or renaming a
                ' column in only one of them makes imported rows lose or misplace values.
                Dim dtRegACambiar As New DataTable
                dtRegACambiar.Columns.Add(New DataColumn("Ident", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Orden", GetType(Long)))
                dtRegACambiar.Columns.Add(New DataColumn("Folio", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("Serie", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Ccodigop01", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("Fecha_Ini", GetType(Date)))
                dtRegACambiar.Columns.Add(New DataColumn("Turno_Ini", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Fecha_Fin", GetType(Date)))
                dtRegACambiar.Columns.Add(New DataColumn("Turno_Fin", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Dias", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Turnos", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Turno_ex", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("BnoLaboral", GetType(Boolean)))
                dtRegACambiar.Columns.Add(New DataColumn("BManto", GetType(Boolean)))
                dtRegACambiar.Columns.Add(New DataColumn("DurHoras", GetType(Double)))
                dtRegACambiar.Columns.Add(New DataColumn("Horas_ext", GetType(Double)))
                dtRegACambiar.Columns.Add(New DataColumn("Molde", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("Maquina", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("IdProdu01", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Proceso", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("LEnsamble", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("Codigo", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("Padre", GetType(String)))
                dtRegACambiar.Columns.Add(New DataColumn("RevisadoT", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("RevisadoMM", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("IdTurno", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("TMuerto", GetType(Integer)))
                dtRegACambiar.Columns.Add(New DataColumn("Tipodoc", GetType(String)))

                ' CInt(True) is -1 in Visual Basic. An assembly machine with series 2 and process
                ' "INY" gives "-12INY"; a non-assembly one gives "02INY".
                Dim sTI As String = CInt(bEnsamble) & CStr(Serie) & sProceso
                ' Concatenates lot, product id and series, e.g. lot "500123", product 45, series 2
                ' gives "500123452". The same sTF is passed to every Revisa_Ocupacion call,
                ' including the cascaded ones.
                Dim sTF As String = Trim(Lote) & Trim(CStr(iIdProdu01)) & Trim(CStr(Serie))
                ' Starts as the end-date picker value. After Revisa_Ocupacion it is compared
                ' against the customer delivery date in txtFechaE.
                Dim FechaIniMv As Date = dtpFechaF.Value
                ' Holds the result of each Revisa_Ocupacion call. The final branch only writes to
                ' the database when it equals 1.
                Dim iTurnoIniMv As Byte = 0
                ' Revisa Ocupacion AQUI   

                If bEnsamble = False Then
                    ' Revisa_Ocupacion receives the planned slot, the machine, the short mold
                    ' code, the product and both tables. A return of 1 means the occupation check
                    ' succeeded; any other value ends the save at the Else below.
                    iTurnoIniMv = IClsFuncionesTK.Revisa_Ocupacion(dfechaF, iTurnoI, Maq, iMolde, FechaIniMv, iTurnoF, sCodigo, Lote, iIdProdu01, sTI, sTF, Serie, dtResultadoOp, dtRegACambiar, iturnos)

                    ' The text box is converted to a date implicitly. Reaching or passing the
                    ' delivery date only asks for confirmation; answering No ends the save.
                    If FechaIniMv >= txtFechaE.Text Then
                        Dim iRes As Integer
                        iRes = MessageBox.Show("La fecha de término de Producción es mayor o igual a la fecha de entrega del cliente, ¿desea continuar?", "¡Atención!", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        If iRes = 7 Then
                            Exit Sub
                        End If
                    End If


                    If iTurnoIniMv = 1 Then ' Se Pudo Revisar Ocupación
                        Dim iTurCorreo As Byte = 0
                        Dim iTurnoHoras As Byte = 1
                        ' When rows must move, Act_Fechas is called with the whole dtRegACambiar
                        ' once per row not yet marked RevisadoT=1, and only the last result is
                        ' kept. A 0 ends the save before anything is written to the database.
                        If dtRegACambiar.Rows.Count >= 1 Then ' Se movieron Registros
                            For x = 0 To dtRegACambiar.Rows.Count - 1
                                If dtRegACambiar.Rows(x)("RevisadoT") <> 1 Then
                                    ResFechas = IClsFuncionesTK.Act_Fechas(iTurnoHoras, dtRegACambiar)
                                End If
                            Next
                            If ResFechas = 0 Then Exit Sub
                            ' The moved rows are copied into dtResultadoOp. The loop below walks
                            ' this table, and it is also the list later written back to
                            ' Planea_produccion.
                            For x = 0 To dtRegACambiar.Rows.Count - 1
                                dtResultadoOp.ImportRow(dtRegACambiar.Rows(x))
                            Next
                            ' i is the loop bound and grows as new displaced rows are appended, so
                            ' rows added during the loop are visited in the same pass. A row is
                            ' processed once: it needs RevisadoT=1 and receives RevisadoMM=1 after
                            ' its turn.
                            Dim cont As Integer = 0
                            Dim i As Integer = dtResultadoOp.Rows.Count
                            Dim FechaI As Date
                            Dim TurnoI As Integer
                            Dim FechaF As Date
                            Dim TurnoF As Integer
                            Dim Cod As String
                            Dim Folio As String
                            Dim Mol As String
                            Dim MaqR As String
                            Dim iIdProdu01F As Integer
                            Dim sTIMov As String


                            While cont < i
                                ' Obtener Datos del Renglón.
                                If dtResultadoOp.Rows(cont)("RevisadoT") = 1 And dtResultadoOp.Rows(cont)("RevisadoMM") <> 1 Then
                                    ' The slot, machine, mold, code and product of the displaced
                                    ' row replace those of the planned row for this nested
                                    ' occupation check.
                                    FechaI = dtResultadoOp.Rows(cont)("Fecha_Ini")
                                    TurnoI = dtResultadoOp.Rows(cont)("Turno_Ini")
                                    MaqR = Trim(dtResultadoOp.Rows(cont)("Maquina"))
                                    Mol = Trim(dtResultadoOp.Rows(cont)("Molde"))
                                    FechaF = dtResultadoOp.Rows(cont)("Fecha_Fin")
                                    TurnoF = dtResultadoOp.Rows(cont)("Turno_Fin")
                                    Cod = Trim(dtResultadoOp.Rows(cont)("Codigo"))
                                    Folio = Trim(dtResultadoOp.Rows(cont)("orden"))
                                    iIdProdu01F = dtResultadoOp.Rows(cont)("IdProdu01")
                                    ' Built from the row's own LEnsamble, Serie and Proceso, in
                                    ' the same order as sTI above, because displaced rows can
                                    ' belong to other orders.
                                    sTIMov = Trim(dtResultadoOp.Rows(cont)("LEnsamble")) & Trim(dtResultadoOp.Rows(cont)("Serie")) & Trim(dtResultadoOp.Rows(cont)("Proceso"))
                                    ' Each displaced row is checked for occupation at its new
                                    ' slot. The order number takes the lot argument's place, while
                                    ' sTF, Serie and iturnos stay those of the row being planned.
                                    ' A 0 result ends the save.
                                    iTurnoIniMv = IClsFuncionesTK.Revisa_Ocupacion(FechaI, TurnoI, MaqR, Mol, FechaF, TurnoF, Cod, Folio, iIdProdu01F, sTIMov, sTF, Serie, dtResultadoOp, dtRegACambiar, iturnos)
                                    If iTurnoIniMv = 0 Then Exit Sub
                                    Dim I2 As Integer = dtResultadoOp.Rows.Count - 1
                                    ' The last row of dtResultadoOp marks where the chain
                                    ' currently ends. The first row still to move is set to start
                                    ' at that end date and shift, keeping displaced rows back to
                                    ' back.
                                    Dim F_Fin_Campo As Date = dtResultadoOp.Rows(I2)("Fecha_Fin")
                                    Dim T_Fin_Campo As Integer = dtResultadoOp.Rows(I2)("Turno_Fin")
                                    If dtRegACambiar.Rows.Count >= 1 Then
                                        dtRegACambiar.Rows(0)("Fecha_Ini") = F_Fin_Campo
                                        dtRegACambiar.Rows(0)("Turno_Ini") = T_Fin_Campo
                                    End If
                                    ' iTurnoHoras is set to 1 again before each round of
                                    ' Act_Fechas calls.
                                    iTurnoHoras = 1
                                    For y = 0 To dtRegACambiar.Rows.Count - 1
                                        If dtRegACambiar.Rows(y)("RevisadoT") <> 1 Then
                                            ResFechas = IClsFuncionesTK.Act_Fechas(iTurnoHoras, dtRegACambiar)
                                        End If
                                    Next
                                    If ResFechas = 0 Then Exit Sub
                                    ' Each newly moved row is appended and i grows with it, which
                                    ' extends the While loop to cover them.
                                    For y = 0 To dtRegACambiar.Rows.Count - 1
                                        dtResultadoOp.ImportRow(dtRegACambiar.Rows(y))
                                        i = i + 1
                                    Next
                                    ' Marks the row as handled so the loop never reconsiders it.
                                    dtResultadoOp.Rows(cont)("RevisadoMM") = 1
                                End If
                                cont = cont + 1
                            End While
                        Else
                            ' No se movieron Registros
                        End If
                    Else
                        ' ERROR.
                        Exit Sub
                    End If
                Else
                    ' Assembly machines skip the occupation check and are always treated as
                    ' successful.
                    iTurnoIniMv = 1
                End If

                If iTurnoIniMv = 1 Then ' AQUI
                    '*************************ACTUALIZA LA TABLA EN DONDE SE GUARDARAN LOS DATOS********************************
                    Dim FechaIni As Date = dtpFechaI.Text
                    Dim TurnoIni As Integer = txtTurnoI.Text
                    Dim FechaFin As Date = dtpFechaF.Text
                    Dim TurnoFin As Integer = txtTurnoF.Text
                    ' sIdent is concatenated into WHERE clauses, so it keys the single-row updates
                    ' and the Planeaseries update.
                    Dim sIdent As String = grdPartidas.CurrentRow.Cells("Ident").Value

                    ' Boolean flags are built as text literals for the dialect in use: .F./.T. for
                    ' the brace-literal backend, 0/1 for the other.
                    Dim sNoLaboral As String
                    If chkNoLaboral.Checked = False Then
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            sNoLaboral = ".F."
                        Else
                            sNoLaboral = "0"
                        End If
                    Else
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            sNoLaboral = ".T."
                        Else
                            sNoLaboral = "1"
                        End If
                    End If

                    Dim sCambioM As String
                    If chkTCambioM.Checked = False Then
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            sCambioM = ".F."
                        Else
                            sCambioM = "0"
                        End If
                    Else
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            sCambioM = ".T."
                        Else
                            sCambioM = "1"
                        End If
                    End If

                    ' Reads the integrator flag and the mold id through temporary ValueMember
                    ' changes, then restores CODIGO_MO, because the MOLDE column written later
                    ' takes Trim(cboMolde.SelectedValue).
                    cboMolde.ValueMember = "Integrador"
                    Dim iIntegrador As Integer = cboMolde.SelectedValue
                    cboMolde.ValueMember = "ID_MOLDE"
                    Dim iIdMolde As Integer = cboMolde.SelectedValue
                    cboMolde.ValueMember = "CODIGO_MO"
                    ' sFiltro stays empty for ordinary molds. The statements that concatenate it
                    ' are only reached on integrator paths.
                    Dim sFiltro As String = ""
                    ' An integrator mold produces several products. Their ids are read from
                    ' MoldeIntegrador, and ElaboraFiltro turns them into a WHERE fragment on
                    ' idprodu01. An empty fragment means no products are linked, and the save
                    ' stops.
                    If iIntegrador = 1 Then
                        sFiltro = ICLSLlenaControl.obtieneCampos("idprodu01", "MoldeIntegrador", "Where Id_molde=" & iIdMolde)
                        sFiltro = ICLSLlenaControl.ElaboraFiltro(0, "idprodu01", "", sFiltro)
                        If sFiltro = "" Then
                            MessageBox.Show("El molde esta configurado como integrador, !No se ha efectuado la relación del molde con los productos!", "Atención", MessageBoxButtons.OK)
                            Exit Sub
                        End If
                    End If

                    ' Factor applied to CANTIDAD when setting TotalProd. A partial quantity (total
                    ' differs from the amount to produce) gives 1. Otherwise it is producir/(total
                    ' - reserved) rounded to four decimals, e.g. 100 to produce, total 100,
                    ' reserved 20: 100*100/80/100 = 1.25.
                    Dim bTotalproductices As Double
                    If CDbl(TxtTotal.Text) <> CDbl(txtCantidadP.Text) Then
                        bTotalproductices = 1
                    Else
                        bTotalproductices = CDbl(FormatNumber(CDbl(txtCantidadP.Text) * 100 / (CDbl(TxtTotal.Text) - CDbl(txtReservados.Text)) / 100, 4))
                    End If

                    ' Partial-plan mode updates existing Planea_produccion rows; the Else branch
                    ' inserts a new series instead.
                    If tstSerie.Text = "Parc. Plan." Then
                        ' Without an integrator mold, only the row with this Ident is updated. The
                        ' brace-literal backend writes date and time; the other writes only
                        ' yyyy/MM/dd and doubles quotes in PRODUCTO.
                        If iIntegrador = 0 Then
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE Ident=" & sIdent)
                            Else
                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value.ToString.Replace("'", "''") & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE Ident=" & sIdent)
                            End If
                        Else
                            ' With an integrator mold, a row whose padre is not "0" is a child,
                            ' and only its own Ident is updated. A parent row instead updates
                            ' every product of the mold together with their children.
                            If ICLSDevuelveDts.DevuelveValor("padre", "planea_produccion", "WHERE ident=" & sIdent, "S").Trim <> "0" Then ' no es Producto Padre
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE Ident=" & sIdent)
                                Else
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value.ToString.Replace("'", "''") & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE Ident=" & sIdent)
                                End If
                            Else
                                'Acualizamos el Producto Padre y los Hijos
                                Dim bgPA As Boolean
                                ' sLoteR becomes the text after the first underscore of the full
                                ' lot value, or empty when there is none. It is matched against
                                ' seriedoc in the statements below.
                                bgPA = sLoteR.Contains("_")
                                If bgPA = True Then
                                    sLoteR = sLoteR.Substring(sLoteR.IndexOf("_") + 1)
                                Else
                                    sLoteR = ""
                                End If

                                Dim sloteEstado As String

                                sloteEstado = sLote

                                ' sloteEstado keeps the text after the first ">" in sLote, or the
                                ' whole string when there is none, because IndexOf gives -1. It is
                                ' matched against tipodoc.
                                sloteEstado = sloteEstado.Substring(sloteEstado.IndexOf(">") + 1)

                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    ' One statement updates every row of the order and series
                                    ' whose idprodu01 passes the integrator filter, for the same
                                    ' tipodoc and seriedoc.
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and Serie=" & txtSerie.Text & " and " & sFiltro & " and tipodoc='" & sloteEstado & "' and seriedoc='" & sLoteR & "'")
                                Else
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value.ToString.Replace("'", "''") & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and Serie=" & txtSerie.Text & " and " & sFiltro & " and tipodoc='" & sloteEstado & "' and seriedoc='" & sLoteR & "'")
                                End If

                                ' For every other product linked to the mold, its codigo in this
                                ' order is looked up. Its children (padre equal to that code,
                                ' seccion below 3) then receive the same planning values.
                                Dim sphIdprodu01 As String = ICLSDevuelveDts.DevuelveValor("idprodu01", "planea_produccion", "WHERE ident=" & sIdent, "S").Trim
                                Dim DTValidatemp As DataTable
                                DTValidatemp = ICLSDevuelveDts.DevuelveDTS("idprodu01", "MoldeIntegrador", "Where Id_molde=" & iIdMolde, 0).Tables(0)
                                For t = 0 To DTValidatemp.Rows.Count - 1
                                    ' The row's own product is skipped, because the statement
                                    ' above already covered it. The string id is compared with the
                                    ' DataRow value through implicit conversion.
                                    If sphIdprodu01 <> DTValidatemp.Rows(t).Item(0) Then
                                        'Actualizamos este producto    
                                        Dim sGc As String
                                        sGc = ICLSDevuelveDts.DevuelveValor("codigo", "planea_produccion", "WHERE orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and Serie=" & txtSerie.Text & " and idprodu01=" & DTValidatemp.Rows(t).Item(0) & " and tipodoc='" & sloteEstado & "' and seriedoc='" & sLoteR & "'", "S").Trim
                                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                            IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and Serie=" & txtSerie.Text & " and padre='" & sGc & "' and tipodoc='" & sloteEstado & "' and seriedoc='" & sLoteR & "' and seccion<3")
                                        Else
                                            IClsManttoTablas.operacion("UPDATE Planea_produccion SET DURHORAS=" & CDbl(txtHTotales.Text) & ",Tmuerto=" & txtTMuerto.Text & ",RECHUMANO=" & TxtRecursoHumano.Text & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & ",PRODUCIR=" & CDbl(txtCantidadP.Text) & ",PRODUCTO='" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value.ToString.Replace("'", "''") & "',MAQUINA='" & Trim(cboMaquina.SelectedValue) & "',MOLDE='" & Trim(cboMolde.SelectedValue) & "',BTCAMBIOM=" & sCambioM & ",IDTURNO=" & txtIdGTurnos.Text & ",PXHORA=" & txtpxHora.Text & ",DIAS=" & txtdSemana.Text & ",TURNOS=" & txtturnos.Text & ",TURNO_EX=" & txtTurnoE.Text & ",BNOLABORAL=" & sNoLaboral & ",Horas_ext=" & txtextra.Text & " WHERE orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and Serie=" & txtSerie.Text & " and padre='" & sGc & "' and tipodoc='" & sloteEstado & "' and seriedoc='" & sLoteR & "' and seccion<3")
                                        End If
                                    End If
                                Next

                                ' Takes the two characters that follow the configured clave
                                ' (tblconceptostk ident 3, ctipodoc 1000) inside sLote and
                                ' converts them to Integer. A non-numeric pair raises an exception
                                ' that ends in the Catch.
                                Dim itipoMov As Integer = sLote.Substring(sLote.IndexOf(ICLSDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S").Trim) + 1, 2)
                                Dim folio As String = grdPartidas.CurrentRow.Cells("ORDEN").Value

                                ' Reads the parent rows (padre '0') of the order for this tipodoc
                                ' and product filter. secuencia is the folio after its first
                                ' character: read as a whole number on the brace-literal backend
                                ' and as two characters on the other.
                                Dim dtOrdSeg As DataTable
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    dtOrdSeg = ICLSDevuelveDts.DevuelveDTS("orden,tipodoc,SERIEDOC,VAL(SUBSTR(folio,2)) secuencia", "planea_produccion", "where padre='0' and orden=" & folio & " and tipodoc='" & sloteEstado & "' and " & sFiltro, 0).Tables(0)
                                Else
                                    dtOrdSeg = ICLSDevuelveDts.DevuelveDTS("orden,tipodoc,SERIEDOC,convert(numeric,SUBSTRING(folio,2,2)) secuencia", "planea_produccion", "where padre='0' and orden=" & folio & " and tipodoc='" & sloteEstado & "' and " & sFiltro, 0).Tables(0)
                                End If

                                ' Writes one seguimiento entry per parent row found, using its
                                ' order, tipodoc, seriedoc and sequence.
                                For ii = 0 To dtOrdSeg.Rows.Count - 1
                                    IClsManttoTablas.mtoSeguimientoLog(dtOrdSeg.Rows(ii)(0), 4, 0, 0, "", ".F.", ".F.", dtOrdSeg.Rows(ii)(1), dtOrdSeg.Rows(ii)(2), dtOrdSeg.Rows(ii)(3))
                                Next
                            End If
                        End If

                        ' Series 1 lives in Planea_produccion, so its children (seccion 3 and
                        ' above under this code) get TotalProd and dates. Other series update
                        ' their Planeaseries row linked through Identpp.
                        If txtSerie.Text = 1 Then
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                If CDbl(TxtTotal.Text) <> CDbl(txtCantidadP.Text) Then
                                    ' Lote splits into order and folio by its last three
                                    ' characters, e.g. "500123" gives Orden=500 and Folio='123'. A
                                    ' lot shorter than three characters raises an exception.
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodigo & "' and SECCION >= 3")
                                Else
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodigo & "' and SECCION >= 3")
                                End If
                            Else
                                ' On the quoted-date backend, a partial quantity sets TotalProd to
                                ' cantidad_u times the amount to produce. Otherwise TotalProd is
                                ' CANTIDAD times the factor, which is 1 for partial quantities.
                                If CDbl(TxtTotal.Text) <> CDbl(txtCantidadP.Text) Then
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=cantidad_u*" & CDbl(txtCantidadP.Text) & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodigo & "' and SECCION >= 3")
                                Else
                                    IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodigo & "' and SECCION >= 3")
                                End If
                            End If
                            ' Children in section 4 under this code are read, so that their own
                            ' children can be updated with the same TotalProd and dates.
                            Dim dtH As DataTable = ICLSDevuelveDts.DevuelveDTS("ident, idprodu01, Seccion, Unidad, Cantidad, Cantidad_u, Cantidad*" & bTotalproductices & " as TotalProd, Padre, Codigo, producto, mrp, salida_act, Bautor, idprodu01b, Movdestino", "planea_produccion", "WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodigo & "' and Seccion=4", 0).Tables(0)
                            Dim nHijos As Integer = dtH.Rows.Count

                            If nHijos >= 1 Then
                                Dim h As Integer = 0
                                Dim nFinH As Integer = dtH.Rows.Count - 1
                                ' For each section-4 child, the rows under its code are updated.
                                ' The inner loop repeats the same statement once per row of dtH,
                                ' and nFinH is read again so the loop bound follows the table.
                                Do
                                    Dim iSeccion As Integer = dtH.Rows(h)("Seccion")
                                    Dim sCodH As String = Trim(dtH.Rows(h)("Codigo"))
                                    If iSeccion = 4 Then
                                        For k = 0 To dtH.Rows.Count - 1
                                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodH & "' and SECCION >= 3")
                                            Else
                                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & " WHERE Orden=" & Mid(Lote, 1, Len(Lote) - 3) & " and Folio='" & Strings.Right(Lote, 3) & "' and padre='" & sCodH & "' and SECCION >= 3")
                                            End If
                                        Next
                                        nFinH = dtH.Rows.Count - 1
                                    End If
                                    h = h + 1
                                Loop While h <= nFinH
                            End If
                        Else
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                IClsManttoTablas.operacion("UPDATE Planeaseries SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL=" & FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TINICIAL=" & TurnoIni & ",FFINAL=" & FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFINAL=" & TurnoFin & " WHERE Identpp=" & sIdent)
                            Else
                                IClsManttoTablas.operacion("UPDATE Planeaseries SET TotalProd=CANTIDAD*" & bTotalproductices & ",FINICIAL='" & FechaIni.ToString("yyyy/MM/dd") & "',TINICIAL=" & TurnoIni & ",FFINAL='" & FechaFin.ToString("yyyy/MM/dd") & "',TFINAL=" & TurnoFin & " WHERE Identpp=" & sIdent)
                            End If
                        End If

                        ' With a partial quantity, agregaSeries receives the lot, the factor, the
                        ' code and the planned slot.
                        If CDbl(TxtTotal.Text) <> CDbl(txtCantidadP.Text) Then
                            Call agregaSeries(Lote, bTotalproductices, sCodigo, FechaIni, FechaFin, TurnoIni, TurnoFin)
                        End If
                    Else
                        ' STipoDocte is the combo text after ">", cut before the underscore when
                        ' one follows, e.g. "A>OP_2" gives "OP". It becomes the tipodoc of the
                        ' inserted row.
                        Dim STipoDocte As String = Me.cboOrdenP.Text.Trim
                        STipoDocte = STipoDocte.Substring(STipoDocte.IndexOf(">") + 1)

                        Dim bpAnterior As Boolean
                        bpAnterior = STipoDocte.Contains("_")
                        If bpAnterior = True Then
                            STipoDocte = STipoDocte.Substring(0, STipoDocte.IndexOf("_"))
                        End If

                        ' Four values of the selected row (subgrupo, bActiva, bEstatus, idalmacen)
                        ' come back as one comma-joined string. vec(0) to vec(3) fill the last
                        ' four columns of the INSERT, so the string must contain all four parts.
                        Dim strEnvases As String = ICLSDevuelveDts.DevuelveValor("ltrim(str(subgrupo)) + ',' + ltrim(str(bActiva)) + ',' + ltrim(str(bEstatus)) + ',' + ltrim(str(idalmacen))", "planea_produccion", "where ident=" & Ident, "S")
                        Dim vec() As String = strEnvases.Split(","c)
                        ' Without an integrator mold, one new row is inserted. It copies identity,
                        ' product and quantities from the grid row and takes the planning fields
                        ' from the form.
                        If iIntegrador = 0 Then

                            ' The grid's CFECHAEX01 date is copied into the new row.
                            Dim dfechaex01 As Date = grdPartidas.CurrentRow.Cells("CFECHAEX01").Value

                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                ' Brace-literal backend: {/ /} supplies the empty dates for
                                ' FECH_PROD and FCIERRE, and .F. fills the logical columns.
                                IClsManttoTablas.operacion("INSERT INTO Planea_produccion (CIDMOVIM01, ORDEN, FOLIO, CFECHAEX01, SERIE, SUFIJO, IDPRODU01,CNOMBREP01, PROCESO, SECCION, UNIDAD, GRUPO, CANTIDAD, CANTIDAD_U,RESERVADO, TOTALPROD, PRODUCIR, PXHORA, DURHORAS, HORAS_EXT, RECHUMANO,PADRE, CODIGO, PRODUCTO, FINICIAL, TINICIAL, FFINAL, TFINAL, FECH_PROD,MAQUINA, MOLDE, BTCAMBIOM, IDTURNO, BNOLABORAL, BMANTO, BMOVIMIEN, DIAS,TURNOS, TURNO_EX,  MRP, SALIDA_ACT, BAUTOR, ENT_PROD, MPRESERVA, CANCEL_VIR,ESTADO, STATORD, FCIERRE, IDPRODU01B, MOVDESTINO, TMuerto,tipodoc,bcierrecos,seriedoc,subgrupo,bActiva,bEstatus,idalmacen)" & _
                                            "VALUES (" & grdPartidas.CurrentRow.Cells("CIDMOVIM01").Value & ", " & grdPartidas.CurrentRow.Cells("ORDEN").Value & ", '" & grdPartidas.CurrentRow.Cells("FOLIO").Value & "', " & _
                                            dfechaex01.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & txtSerie.Text & ", " & _
                                            grdPartidas.CurrentRow.Cells("SUFIJO").Value & ", " & grdPartidas.CurrentRow.Cells("IDPRODU01").Value & ", '" & _
                                            Replace(Trim(grdPartidas.CurrentRow.Cells("CNOMBREP01").Value), vbCrLf, "") & "', '" & _
                                            grdPartidas.CurrentRow.Cells("PROCESO").Value & "', " & _
                                            grdPartidas.CurrentRow.Cells("SECCION").Value & ", " & grdPartidas.CurrentRow.Cells("UNIDAD").Value & ", " & _
                                            "0, " & grdPartidas.CurrentRow.Cells("CANTIDAD").Value & ", " & grdPartidas.CurrentRow.Cells("CANTIDAD_U").Value & ", " & _
                                            grdPartidas.CurrentRow.Cells("RESERVADO").Value & ", " & grdPartidas.CurrentRow.Cells("TOTALPROD").Value & ", " & _
                                            CDbl(txtCantidadP.Text) & ", " & txtpxHora.Text & ", " & CDbl(txtHTotales.Text) & ", " & txtextra.Text & ", " & _
                                            TxtRecursoHumano.Text & ", '" & grdPartidas.CurrentRow.Cells("PADRE").Value & "', '" & _
                                            grdPartidas.CurrentRow.Cells("CODIGO").Value & "', '" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value & "', " & _
                                            FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & TurnoIni & ", " & _
                                            FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & TurnoFin & ", {/ /}" & ", '" & Trim(cboMaquina.SelectedValue) & "', '" & Trim(cboMolde.SelectedValue) & "'," & sCambioM & ", " & txtIdGTurnos.Text & ", " & sNoLaboral & ", .F., .F., " & txtdSemana.Text & ", " & txtturnos.Text & ", " & txtTurnoE.Text & ", 0, 0, .F., 0, .F., .F., 0, 0, {/ /}, " & grdPartidas.CurrentRow.Cells("IDPRODU01").Value & ",0," & txtTMuerto.Text & ",'" & STipoDocte & "',.F.,'" & txtSerieDoc.Text & "'," & vec(0) & "," & vec(1) & "," & vec(2) & "," & vec(3) & ")")
                            Else
                                ' Quoted-date backend: FECH_PROD gets an empty string, FCIERRE
                                ' gets NULL, and logicals get 0. Quotes in the name, parent, code
                                ' and product are doubled, and line breaks are removed from the
                                ' product name.
                                IClsManttoTablas.operacion("INSERT INTO Planea_produccion (CIDMOVIM01, ORDEN, FOLIO, CFECHAEX01, SERIE, SUFIJO, IDPRODU01,CNOMBREP01, PROCESO, SECCION, UNIDAD, GRUPO, CANTIDAD, CANTIDAD_U,RESERVADO, TOTALPROD, PRODUCIR, PXHORA, DURHORAS, HORAS_EXT, RECHUMANO,PADRE, CODIGO, PRODUCTO, FINICIAL, TINICIAL, FFINAL, TFINAL, FECH_PROD,MAQUINA, MOLDE, BTCAMBIOM, IDTURNO, BNOLABORAL, BMANTO, BMOVIMIEN, DIAS,TURNOS, TURNO_EX,  MRP, SALIDA_ACT, BAUTOR, ENT_PROD, MPRESERVA, CANCEL_VIR,ESTADO, STATORD, FCIERRE, IDPRODU01B, MOVDESTINO, TMuerto,tipodoc,bcierrecos,seriedoc,subgrupo,bActiva,bEstatus,idalmacen)" & _
                                            "VALUES (" & grdPartidas.CurrentRow.Cells("CIDMOVIM01").Value & ", " & grdPartidas.CurrentRow.Cells("ORDEN").Value & ", '" & grdPartidas.CurrentRow.Cells("FOLIO").Value & "', '" & _
                                            dfechaex01.ToString("yyyy/MM/dd") & "', " & txtSerie.Text & ", " & _
                                            grdPartidas.CurrentRow.Cells("SUFIJO").Value & ", " & grdPartidas.CurrentRow.Cells("IDPRODU01").Value & ", '" & _
                                            Replace(Replace(Trim(grdPartidas.CurrentRow.Cells("CNOMBREP01").Value), vbCrLf, ""), "'", "''") & "', '" & _
                                            grdPartidas.CurrentRow.Cells("PROCESO").Value & "', " & _
                                            grdPartidas.CurrentRow.Cells("SECCION").Value & ", " & grdPartidas.CurrentRow.Cells("UNIDAD").Value & ", " & _
                                            "0, " & grdPartidas.CurrentRow.Cells("CANTIDAD").Value & ", " & grdPartidas.CurrentRow.Cells("CANTIDAD_U").Value & ", " & _
                                            grdPartidas.CurrentRow.Cells("RESERVADO").Value & ", " & grdPartidas.CurrentRow.Cells("TOTALPROD").Value & ", " & _
                                            CDbl(txtCantidadP.Text) & ", " & txtpxHora.Text & ", " & CDbl(txtHTotales.Text) & ", " & txtextra.Text & ", " & _
                                            TxtRecursoHumano.Text & ", '" & grdPartidas.CurrentRow.Cells("PADRE").Value.ToString.Replace("'", "''") & "', '" & _
                                            grdPartidas.CurrentRow.Cells("CODIGO").Value.ToString.Replace("'", "''") & "', '" & grdPartidas.CurrentRow.Cells("PRODUCTO").Value.ToString.Replace("'", "''") & "', '" & _
                                            FechaIni.ToString("yyyy/MM/dd") & "', " & TurnoIni & ", '" & _
                                            FechaFin.ToString("yyyy/MM/dd") & "', " & TurnoFin & ", ''" & ", '" & Trim(cboMaquina.SelectedValue) & "', '" & Trim(cboMolde.SelectedValue) & "'," & sCambioM & ", " & txtIdGTurnos.Text & ", " & sNoLaboral & ", 0, 0, " & txtdSemana.Text & ", " & txtturnos.Text & ", " & txtTurnoE.Text & ", 0, 0, 0, 0, 0, 0, 0, 0, NULL, " & grdPartidas.CurrentRow.Cells("IDPRODU01").Value & ",0," & txtTMuerto.Text & ",'" & STipoDocte & "',0,'" & txtSerieDoc.Text & "'," & vec(0) & "," & vec(1) & "," & vec(2) & "," & vec(3) & ")")
                            End If

                        Else

                            ' With an integrator mold, every row of the order whose product passes
                            ' the filter is copied into a new row, one INSERT per row. All copies
                            ' share the form's planning values and the vec values of the selected
                            ' row.
                            Dim dtPE As DataTable = ICLSDevuelveDts.DevuelveDTS("*", "Planea_Produccion", " Where orden=" & grdPartidas.CurrentRow.Cells("ORDEN").Value & " and " & sFiltro, 0).Tables(0)

                            Dim i As Integer = dtPE.Rows.Count

                            If i >= 1 Then

                                Dim dfechaex01 As Date = grdPartidas.CurrentRow.Cells("CFECHAEX01").Value

                                For Each fila As DataRow In dtPE.Rows
                                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                        IClsManttoTablas.operacion("INSERT INTO Planea_produccion (CIDMOVIM01, ORDEN, FOLIO, CFECHAEX01, SERIE, SUFIJO, IDPRODU01,CNOMBREP01, PROCESO, SECCION, UNIDAD, GRUPO, CANTIDAD, CANTIDAD_U,RESERVADO, TOTALPROD, PRODUCIR, PXHORA, DURHORAS, HORAS_EXT, RECHUMANO,PADRE, CODIGO, PRODUCTO, FINICIAL, TINICIAL, FFINAL, TFINAL, FECH_PROD,MAQUINA, MOLDE, BTCAMBIOM, IDTURNO, BNOLABORAL, BMANTO, BMOVIMIEN, DIAS,TURNOS, TURNO_EX,  MRP, SALIDA_ACT, BAUTOR, ENT_PROD, MPRESERVA, CANCEL_VIR,ESTADO, STATORD, FCIERRE, IDPRODU01B, MOVDESTINO, TMuerto,subgrupo,bActiva,bEstatus,idalmacen)" & _
                                                    "VALUES (" & fila!CIDMOVIM01 & ", " & fila!ORDEN & ", '" & fila!FOLIO & "', " & _
                                                    dfechaex01.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & txtSerie.Text & ", " & _
                                                    fila!SUFIJO & ", " & fila!IDPRODU01 & ", '" & _
                                                    fila!CNOMBREP01 & "', '" & _
                                                    fila!PROCESO & "', " & _
                                                    fila!SECCION & ", " & fila!UNIDAD & ", " & _
                                                    "0, " & fila!CANTIDAD & ", " & fila!CANTIDAD_U & ", " & _
                                                    fila!RESERVADO & ", " & fila!TOTALPROD & ", " & _
                                                    CDbl(txtCantidadP.Text) & ", " & txtpxHora.Text & ", " & CDbl(txtHTotales.Text) & ", " & txtextra.Text & ", " & _
                                                    TxtRecursoHumano.Text & ", '" & fila!PADRE & "', '" & _
                                                    fila!CODIGO & "', '" & fila!PRODUCTO & "', " & _
                                                    FechaIni.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & TurnoIni & ", " & _
                                                    FechaFin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ", " & TurnoFin & ", {/ /}" & ", '" & Trim(cboMaquina.SelectedValue) & "', '" & Trim(cboMolde.SelectedValue) & "'," & sCambioM & ", " & txtIdGTurnos.Text & ", " & sNoLaboral & ", .F., .F., " & txtdSemana.Text & ", " & txtturnos.Text & ", " & txtTurnoE.Text & ", 0, 0, .F., 0, .F., .F., 0, 0, {/ /}, " & fila!IDPRODU01 & ",0," & txtTMuerto.Text & "," & vec(0) & "," & vec(1) & "," & vec(2) & "," & vec(3) & ")")
                                    Else
                                        IClsManttoTablas.operacion("INSERT INTO Planea_produccion (CIDMOVIM01, ORDEN, FOLIO, CFECHAEX01, SERIE, SUFIJO, IDPRODU01,CNOMBREP01, PROCESO, SECCION, UNIDAD, GRUPO, CANTIDAD, CANTIDAD_U,RESERVADO, TOTALPROD, PRODUCIR, PXHORA, DURHORAS, HORAS_EXT, RECHUMANO,PADRE, CODIGO, PRODUCTO, FINICIAL, TINICIAL, FFINAL, TFINAL, FECH_PROD,MAQUINA, MOLDE, BTCAMBIOM, IDTURNO, BNOLABORAL, BMANTO, BMOVIMIEN, DIAS,TURNOS, TURNO_EX,  MRP, SALIDA_ACT, BAUTOR, ENT_PROD, MPRESERVA, CANCEL_VIR,ESTADO, STATORD, FCIERRE, IDPRODU01B, MOVDESTINO, TMuerto,subgrupo,bActiva,bEstatus,idalmacen)" & _
                                                    "VALUES (" & fila!CIDMOVIM01 & ", " & fila!ORDEN & ", '" & fila!FOLIO & "', '" & _
                                                    dfechaex01.ToString("yyyy/MM/dd") & "', " & txtSerie.Text & ", " & _
                                                    fila!SUFIJO & ", " & fila!IDPRODU01 & ", '" & _
                                                    fila!CNOMBREP01.ToString.Replace("'", "''") & "', '" & _
                                                    fila!PROCESO & "', " & _
                                                    fila!SECCION & ", " & fila!UNIDAD & ", " & _
                                                    "0, " & fila!CANTIDAD & ", " & fila!CANTIDAD_U & ", " & _
                                                    fila!RESERVADO & ", " & fila!TOTALPROD & ", " & _
                                                    CDbl(txtCantidadP.Text) & ", " & txtpxHora.Text & ", " & CDbl(txtHTotales.Text) & ", " & txtextra.Text & ", " & _
                                                    TxtRecursoHumano.Text & ", '" & fila!PADRE.ToString.Replace("'", "''") & "', '" & _
                                                    fila!CODIGO.ToString.Replace("'", "''") & "', '" & fila!PRODUCTO.ToString.Replace("'", "''") & "', '" & _
                                                    FechaIni.ToString("yyyy/MM/dd") & "', " & TurnoIni & ", '" & _
                                                    FechaFin.ToString("yyyy/MM/dd") & "', " & TurnoFin & ", ''" & ", '" & Trim(cboMaquina.SelectedValue) & "', '" & Trim(cboMolde.SelectedValue) & "'," & sCambioM & ", " & txtIdGTurnos.Text & ", " & sNoLaboral & ", 0, 0, " & txtdSemana.Text & ", " & txtturnos.Text & ", " & txtTurnoE.Text & ", 0, 0, 0, 0, 0, 0, 0, 0, NULL, " & fila!IDPRODU01 & ",0," & txtTMuerto.Text & "," & vec(0) & "," & vec(1) & "," & vec(2) & "," & vec(3) & ")")
                                    End If
                                Next

                            End If

                        End If
                        ' In the new-series path, agregaSeries is called whether or not the
                        ' quantity is partial.
                        Call agregaSeries(Lote, bTotalproductices, sCodigo, FechaIni, FechaFin, TurnoIni, TurnoFin)

                    End If


                    '*************************CARGA EL GRID**********************************

                    grdPartidas.CurrentRow.Cells("ASIGNA_T").Value = True

                    ' The planning itself is logged under the signed-in user with the lot, the
                    ' product, the motive and the dead time.
                    Dim user As String = FrmPrincipal.Usuario
                    Dim Tmto As Double = txtTMuerto.Text
                    Call IClsManttoTablas.mtoLog_Reprograma(user, Lote, iIdProdu01, iMotivoHE, Opc, Tmto, " ")

                    ' Each displaced row is written back: its own dates and shifts by Ident, then
                    ' the start date of its children (seccion 3 and above), then the start date of
                    ' the rows under each section-4 child. dtResultadoOp is empty for assembly
                    ' machines, so nothing happens there.
                    If dtResultadoOp.Rows.Count >= 1 Then ' Se movieron Registros
                        For ii = 0 To dtResultadoOp.Rows.Count - 1
                            Dim Iden_R As String = Trim(dtResultadoOp.Rows(ii)("Orden")) & Trim(dtResultadoOp.Rows(ii)("Folio"))
                            Dim IdentR As Integer = dtResultadoOp.Rows(ii)("Ident")
                            Dim fecha_ini As Date = dtResultadoOp.Rows(ii)("Fecha_Ini")
                            Dim turno_ini As Integer = dtResultadoOp.Rows(ii)("Turno_Ini")
                            Dim Fecha_fin As Date = dtResultadoOp.Rows(ii)("Fecha_Fin")
                            Dim Turno_fin As Integer = dtResultadoOp.Rows(ii)("Turno_Fin")
                            '''*************   Obtener idprodu01
                            Dim dtIdprodu01 As DataTable = ICLSDevuelveDts.DevuelveDTS("Padre, Codigo, Orden, Folio, MRP, IdProdu01", "Planea_Produccion", " Where Ident=" & IdentR, 0).Tables(0)
                            Dim Iden_Rp As String = ""
                            Dim Codigo As String = ""
                            Dim Orden As Long = 0
                            Dim Folio As String = ""
                            Dim MRP As Integer = 0
                            Dim idprodu01p As Integer = 0
                            If dtIdprodu01.Rows.Count >= 1 Then
                                For i = 0 To dtIdprodu01.Rows.Count - 1
                                    Iden_Rp = Trim(dtIdprodu01.Rows(i)("Padre"))
                                    Codigo = Trim(dtIdprodu01.Rows(i)("Codigo"))
                                    Orden = dtIdprodu01.Rows(i)("Orden")
                                    Folio = Trim(dtIdprodu01.Rows(i)("Folio"))
                                    MRP = dtIdprodu01.Rows(i)("MRP")
                                    idprodu01p = dtIdprodu01.Rows(i)("idprodu01")
                                    ''**************    Insertar Al Log Porque se movió
                                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial=" & fecha_ini.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TInicial=" & turno_ini & ",FFinal=" & Fecha_fin.ToString("{^yyyy/MM/dd HH:mm:ss}") & ",TFinal=" & Turno_fin & " WHERE Ident=" & IdentR)

                                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial=" & fecha_ini.ToString("{^yyyy/MM/dd HH:mm:ss}") & " WHERE Orden=" & Orden & " and Folio='" & Folio & "' and Padre='" & Codigo & "' and Seccion>=3")
                                    Else
                                        ' On this backend the displaced rows get date and time,
                                        ' unlike the planning updates above, which write only the
                                        ' date.
                                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial='" & fecha_ini.ToString("yyyy/MM/dd HH:mm:ss") & "',TInicial=" & turno_ini & ",FFinal='" & Fecha_fin.ToString("yyyy/MM/dd HH:mm:ss") & "',TFinal=" & Turno_fin & " WHERE Ident=" & IdentR)
                                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial='" & fecha_ini.ToString("yyyy/MM/dd HH:mm:ss") & "' WHERE Orden=" & Orden & " and Folio='" & Folio & "' and Padre='" & Codigo & "' and Seccion>=3")
                                    End If

                                    Dim dtIdpp As DataTable = ICLSDevuelveDts.DevuelveDTS("Codigo", "Planea_Produccion", " Where Orden=" & Orden & " and Folio='" & Folio & "' and Padre='" & Codigo & "' and Seccion=4", 0).Tables(0)
                                    If dtIdpp.Rows.Count < 1 Then
                                    Else
                                        For j = 0 To dtIdpp.Rows.Count - 1
                                            Dim Idpp As String = Trim(dtIdpp.Rows(j)("Codigo"))
                                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial=" & fecha_ini.ToString("{^yyyy/MM/dd}") & " WHERE Orden=" & Orden & " and Folio='" & Folio & "' and Padre='" & Idpp & "'")
                                            Else
                                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET Finicial='" & fecha_ini.ToString("yyyy/MM/dd") & "' WHERE Orden=" & Orden & " and Folio='" & Folio & "' and Padre='" & Idpp & "'")
                                            End If


                                        Next
                                    End If
                                    '''************** Finaliza la movida
                                Next
                            End If
                            ' Each displaced row gets its own log entry with option 32. The lot of
                            ' the row being planned is passed as the last argument.
                            Call IClsManttoTablas.mtoLog_Reprograma(user, Trim(Orden) & Trim(Folio), idprodu01p, iMotivoHE, 32, Tmto, Lote)
                        Next

                    End If

                    ' Totals cover the order's rows whose process has GOP=1 and whose SUFIJO is 1
                    ' or more. An empty or "NULL" result counts as 0, and the programmed total
                    ' adds the reserved sum.
                    Dim dOrden As Double = grdPartidas.CurrentRow.Cells("ORDEN").Value
                    Dim sCantidad As String = ICLSDevuelveDts.DevuelveValor("SUM(CANTIDAD) AS CANTIDAD", "PLANEA_PRODUCCION PP INNER JOIN PROCESOS PS ON RTRIM(LTRIM(PP.PROCESO))=RTRIM(LTRIM(PS.CLAVE)) AND PS.GOP=1", "WHERE ORDEN=" & dOrden & " AND SUFIJO>=1", "S")
                    Dim sCantidadPrg As String = ICLSDevuelveDts.DevuelveValor("SUM(PRODUCIR) AS CANTIDADPRG", "PLANEA_PRODUCCION PP INNER JOIN PROCESOS PS ON RTRIM(LTRIM(PP.PROCESO))=RTRIM(LTRIM(PS.CLAVE)) AND PS.GOP=1", "WHERE ORDEN=" & dOrden & " AND SUFIJO>=1", "S")
                    Dim sReservado As String = ICLSDevuelveDts.DevuelveValor("SUM(Reservado) AS CANTIDADPRG", "PLANEA_PRODUCCION PP INNER JOIN PROCESOS PS ON RTRIM(LTRIM(PP.PROCESO))=RTRIM(LTRIM(PS.CLAVE)) AND PS.GOP=1", "WHERE ORDEN=" & dOrden & " AND SUFIJO>=1", "S")
                    Dim dCantidad As Double
                    If sCantidad = "" Or sCantidad = "NULL" Then
                        dCantidad = 0
                    Else
                        dCantidad = CDbl(sCantidad)
                    End If
                    Dim dCantidadPrg As Double
                    If sCantidadPrg = "" Or sCantidadPrg = "NULL" Then
                        dCantidadPrg = 0
                    Else
                        dCantidadPrg = CDbl(sCantidadPrg) + CDbl(sReservado)
                    End If

                    ' The selected lot and the grid row index are captured before cargarDatos and
                    ' CARGARFOLIOS run, then reapplied afterwards through the combo text and
                    ' CurrentCell.
                    cboOrdenP.ValueMember = "LOTE"
                    Dim sLoteSel As String = cboOrdenP.SelectedValue
                    Dim iRenglon As Integer = grdPartidas.CurrentRow.Index
                    cargarDatos()
                    CARGARFOLIOS(0)
                    Dim sTipoDocSeg As String = sLote
                    sTipoDocSeg = sTipoDocSeg.Substring(sTipoDocSeg.IndexOf(">") + 1)
                    ' Uses the same two-character extraction as the one taken in the integrator
                    ' branch above.
                    Dim iTipoMovSeg As Integer = sLote.Substring(sLote.IndexOf(ICLSDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S").Trim) + 1, 2)
                    Dim bHijo As Boolean = True
                    ' Only a parent row (PADRE "0") adds a seguimiento entry for the order, with
                    ' seriedoc taken from after the underscore of the full lot.
                    If ICLSDevuelveDts.DevuelveValor("PADRE", "planea_produccion", "WHERE ident=" & Ident, "S").Trim = "0" Then
                        bHijo = False
                    End If
                    If bHijo = False Then
                        Dim iTipoLog As Short = 0
                        If sLote = "OP" Then
                            iTipoLog = 0
                        End If
                        If sLoteR.Contains("_") Then
                            sLoteR = sLoteR.Substring(sLoteR.IndexOf("_") + 1)
                        Else
                            sLoteR = ""
                        End If
                        IClsManttoTablas.mtoSeguimientoLog(dOrden, 4, 0, iTipoLog, "", ".F.", ".F.", sTipoDocSeg, sLoteR, iTipoMovSeg)
                    End If
                    ' The order's current state is read from seguimiento joined to tblconceptostk
                    ' (ctipodoc 10), and its clave is shown in the label. With no match, the label
                    ' keeps its previous text.
                    Dim dtEstado As DataTable = ICLSDevuelveDts.DevuelveDTS("Clave, Ident", "tblconceptostk TC inner join seguimiento S on TC.ident=S.estado", " where S.cFolio=" & dOrden & " and ctipodoc=10 and S.tipodoc='" & sTipoDocSeg & "'", 0).Tables(0)
                    If dtEstado.Rows.Count >= 1 Then
                        lblEstadoM.Text = Trim(dtEstado.Rows(0)("Clave"))
                    End If
                    cboOrdenP.Text = sLoteSel
                    SeleccionaOrden()
                    ' The index is checked against the reloaded grid because the row count may
                    ' have changed.
                    If iRenglon < grdPartidas.RowCount Then
                        grdPartidas.CurrentCell = grdPartidas(0, iRenglon)
                        SeleccionaReg()
                    End If
                    ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Proceso Terminado... Puede continuar", 1)

                End If
                ' Reached whenever the save gets past validation and the occupation step. It
                ' leaves the grid enabled and the form in partial-plan mode.
                grdPartidas.Enabled = True
                tstSerie.Text = "Parc. Plan."
            End If
        Catch ex As Exception
            ' Any exception only shows its message. Statements already executed through operacion
            ' are not undone by this method.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
