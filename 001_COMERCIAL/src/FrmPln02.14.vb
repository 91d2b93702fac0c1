Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the series rows beneath sBusca_Codigo from planea_produccion into planeaseries,
    ''' stamped with the given date and shift range. sOrdenB carries the order number plus a
    ''' three-character folio suffix. For example, "1234001" is split into Orden=1234 and
    ''' Folio='001'.
    ''' </summary>
    Private Sub agregaSeries(ByVal sOrdenB As String, ByVal dPorcentajeProd As Double, ByVal sBusca_Codigo As String, ByVal dtFecha_Inicial As Date, ByVal dtFechaFinal As Date, iTurnoInicial As Integer, iTurnoFinal As Integer)
        '
        'si existe un movimiento como estrusora en una serie que contiene un molde
        '
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Double
        Dim e As Double
        Dim f As Double
        Dim g As String
        Dim i As String
        Dim k As String
        Dim m As Integer
        Dim n As Double
        Dim o As String
        Dim p As Integer
        Dim r As Integer


        Dim sLoteSerie As String = sLote
        ' Keeps only the text after the first ">" in sLote, so "ABC>XYZ" becomes "XYZ". If there
        ' is no ">", IndexOf returns -1 and the whole string is kept.
        sLoteSerie = sLoteSerie.Substring(sLoteSerie.IndexOf(">") + 1)
        ' TotalProd is scaled by the quantity typed in txtCantidadP, so that text box must hold a
        ' number before this runs.
        Dim dtD As DataTable = ICLSDevuelveDts.DevuelveDTS("ident, idprodu01, Seccion, Unidad, Cantidad, Cantidad_u, Cantidad_u*" & CDbl(txtCantidadP.Text) & " as TotalProd, Padre, Codigo, producto, mrp, " &
                                                           "salida_act, Bautor, idprodu01b, Movdestino", "planea_produccion", "WHERE Orden=" & Mid$(sOrdenB, 1, Len(sOrdenB) - 3) & " and Folio='" & Microsoft.VisualBasic.Right(sOrdenB, 3) &
                                                           "' and padre='" & sBusca_Codigo & "' and tipodoc='" & sLoteSerie & "' and serie=1", 0).Tables(0)
        ' Every inserted row is linked, through Identpp, to the IDENT of the planning row for this
        ' code in the series shown in txtSerie.
        Dim iManual As Integer = ICLSDevuelveDts.DevuelveValor("IDENT", "Planea_produccion", "WHERE Orden=" & Mid(sOrdenB, 1, Len(sOrdenB) - 3) & " and Folio='" & Microsoft.VisualBasic.Right(sOrdenB, 3) & "' and Serie=" & txtSerie.Text &
                     " and Codigo='" & sBusca_Codigo & "' and tipodoc='" + sLoteSerie + "'", "S")

        ' The scan starts at the third row, so the first two rows of dtD are never copied; with
        ' two rows or fewer nothing is inserted.
        Dim iLuargoR As Integer = 2
        Dim iLuargoS As Integer = dtD.Rows.Count
        If iLuargoS > iLuargoR Then
            ' Do...Loop While tests after the body, which is why the count is checked first.
            ' iLuargoS is re-read when rows are appended, so the loop also reaches rows added
            ' during the walk.
            Do
                a = dtD.Rows(iLuargoR).Item("idprodu01")
                b = dtD.Rows(iLuargoR).Item("Seccion")
                c = dtD.Rows(iLuargoR).Item("Unidad")
                d = dtD.Rows(iLuargoR).Item("Cantidad")
                e = dtD.Rows(iLuargoR).Item("Cantidad_u")
                f = dtD.Rows(iLuargoR).Item("TotalProd")
                g = Trim(dtD.Rows(iLuargoR).Item("Padre"))
                i = Trim(dtD.Rows(iLuargoR).Item("Codigo"))
                k = Trim(dtD.Rows(iLuargoR).Item("Producto"))
                m = dtD.Rows(iLuargoR).Item("Mrp")
                n = dtD.Rows(iLuargoR).Item("Salida_act")
                '
                o = Trim(dtD.Rows(iLuargoR).Item("Bautor"))
                ' Bautor is stored as 0 or 1 in the insert.
                If o = False Then
                    o = 0
                Else
                    o = 1
                End If
                p = dtD.Rows(iLuargoR).Item("Idprodu01b")
                r = dtD.Rows(iLuargoR).Item("Movdestino")
                ' The two branches differ only in how text and dates are written. The AdminPAQ
                ' form emits unquoted, brace-delimited date-time literals with a caret prefix. The
                ' other form quotes yyyy/MM/dd dates and doubles single quotes inside Padre,
                ' Codigo and Producto.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    IClsManttoTablas.operacion("INSERT INTO planeaseries (Identpp, idprodu01, Seccion, Unidad, Cantidad, Cantidad_u, TotalProd, Padre, Codigo, " &
                                               "Producto, FINICIAL, FFINAL, TINICIAL, TFINAL, Mrp, Salida_act, Bautor, Idprodu01b, Movdestino,ent_prod) VALUES " &
                                               "(" & iManual & "," & a & "," & b & "," & c & "," &
                                               d & "," & e & "," & f & ",'" & g & "','" & i & "','" & k & "'," & dtFecha_Inicial.ToString("{^yyyy/MM/dd HH:mm:ss}") & "," &
                                               dtFechaFinal.ToString("{^yyyy/MM/dd HH:mm:ss}") & "," & iTurnoInicial & "," & iTurnoFinal & "," & m & "," & n &
                                               "," & o & "," & p & "," & r & ",0)")
                Else
                    IClsManttoTablas.operacion("INSERT INTO planeaseries (Identpp, idprodu01, Seccion, Unidad, Cantidad, Cantidad_u, TotalProd, Padre, Codigo, " &
                                               "Producto, FINICIAL, FFINAL, TINICIAL, TFINAL, Mrp, Salida_act, Bautor, Idprodu01b, Movdestino,ent_prod) VALUES " &
                                               "(" & iManual & "," & a & "," & b & "," & c & "," &
                                               d & "," & e & "," & f & ",'" & g.Replace("'", "''") & "','" & i.Replace("'", "''") & "','" & k.Replace("'", "''") & "','" & dtFecha_Inicial.ToString("yyyy/MM/dd") & "','" & dtFechaFinal.ToString("yyyy/MM/dd") & "'," & iTurnoInicial & "," & iTurnoFinal & "," & m & "," & n &
                                               "," & o & "," & p & "," & r & ",0)")
                End If
                ' Section 7 rows are expanded. Their children (padre = this row's Codigo) are
                ' appended to dtD, with no tipodoc or serie filter, and get inserted later in the
                ' same loop. Their TotalProd comes from Cantidad times dPorcentajeProd rather than
                ' from the typed quantity.
                If b = 7 Then
                    Dim dtV As DataTable = ICLSDevuelveDts.DevuelveDTS("ident, idprodu01, Seccion, Unidad, Cantidad, Cantidad_u, Cantidad*" & dPorcentajeProd & " as TotalProd, Padre, Codigo, producto, mrp, " &
                                                       "salida_act, Bautor, idprodu01b, Movdestino", "planea_produccion", "WHERE Orden=" & Mid$(sOrdenB, 1, Len(sOrdenB) - 3) & " and Folio='" & Microsoft.VisualBasic.Right(sOrdenB, 3) &
                                                       "' and padre='" & i & "'", 0).Tables(0)
                    For iFila As Integer = 0 To dtV.Rows.Count - 1
                        dtD.ImportRow(dtV.Rows(iFila))
                    Next
                    iLuargoS = dtD.Rows.Count
                End If
                iLuargoR += 1
            Loop While iLuargoR < iLuargoS
        End If
    End Sub

    ''' <summary>
    ''' Works out the run hours for the selected machine and mold, then fills the end date, end
    ''' shift, total days and extra shifts from the pipe-separated result of Verifica_Tiempos. Any
    ''' conversion or lookup error is shown in a message box, which can leave some fields already
    ''' updated.
    ''' </summary>
    Private Sub CALCULA_TIEMPOS()
        Try


            Dim sVerificaTiempos As String
            Dim bLaboral As Boolean
            Dim dCambioM As Double
            Dim iSumaDias As Integer
            Dim iTurnosSemana As Integer
            Dim iTurnoIni As Integer
            Dim dTiempoMuerto As Double
            Dim dtFechaI As Date
            Dim iCantidadP As Double
            Dim iIdGTurnos As Integer
            Dim iHorasT As Double
            Dim dHorasTotales As Double
            Dim tsHorasT As Double
            Dim DblHorasT As Double

            Dim iEnteroTotalHTot As Integer
            Dim dBTiempoCambioM As Double
            Dim idBase As Integer
            Dim dTmoldeC As Integer
            Dim iIdFtrabajo As String
            Dim iTurnoFin As Integer

            ' An empty quantity becomes "0", and any quantity of zero or less stops the
            ' calculation before anything is changed.
            If txtCantidadP.Text = "" Then txtCantidadP.Text = "0"
            If CDbl(txtCantidadP.Text) <= 0 Then Exit Sub

            If txtMaquina.Text = "" Or txtMolde.Text = "" Then
                Exit Sub
            End If
            sVerificaTiempos = ""
            ''si es una partida se verifica que no se pase a cantidad el valor
            If tstSerie.Text = "Parc. Plan." Then
                ' For a partial plan the limit is the previously planned quantity plus the
                ' quantity still to produce. Otherwise the limit is txtProducir alone. Declining
                ' the prompt keeps the larger amount.
                If CDbl(txtCantidadP.Text) > CDbl(txtCantidadp_Ant.Text) + CDbl(txtProducir.Text) Then
                    If MessageBox.Show("La cantidad a programar es mayor a la cantidad requerida, deseas ajustar a la cantidad requerida?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        txtCantidadP.Text = FormatNumber(CDbl(txtProducir.Text) + CDbl(txtCantidadp_Ant.Text), OdbConnection.iDecimalesUnidades)
                    End If
                End If
            Else
                If CDbl(txtProducir.Text) < CDbl(txtCantidadP.Text) Then
                    If MessageBox.Show("La cantidad a programar es mayor a la cantidad requerida, deseas ajustar a la cantidad requerida?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        txtCantidadP.Text = FormatNumber(CDbl(txtProducir.Text), OdbConnection.iDecimalesUnidades)
                    End If
                End If
            End If
            bLaboral = chkNoLaboral.Checked
            ' These implicit conversions raise if a text box holds non-numeric text, which ends in
            ' the Catch below.
            dCambioM = txtpxHora.Text
            iSumaDias = txtdSemana.Text
            iTurnosSemana = txtturnos.Text
            iTurnoFin = txtTurnoE.Text
            iTurnoIni = txtTurnoI.Text
            dTiempoMuerto = txtTMuerto.Text
            dtFechaI = dtpFechaI.Value.ToShortDateString
            iCantidadP = txtCantidadP.Text
            iIdGTurnos = txtIdGTurnos.Text

            If iCantidadP = 0 Then
                txtCantidadP.SelectAll()
                txtCantidadP.Focus()
            End If
            '
            dBTiempoCambioM = 0
            idBase = 0
            ' TCAMBIOM is read in hours.minutes form by pointing the combo at that column for a
            ' moment and then restoring CODIGO_MO. For example, 1.30 splits into idBase=1 and
            ' dBTiempoCambioM=0.30.
            If chkTCambioM.Checked = True Then
                cboMolde.ValueMember = "TCAMBIOM"
                Dim dT As Double = Trim(cboMolde.SelectedValue)
                idBase = Fix(dT)
                dBTiempoCambioM = dT - idBase
                cboMolde.ValueMember = "CODIGO_MO"
            End If

            cboMaquina.ValueMember = "Ftrabajo"
            ' The machine's Ftrabajo value picks the method. 3 divides the quantity by pieces per
            ' hour, 4 takes the hours typed in txtHTotales, and 1 or less divides the quantity by
            ' txtpxHora. Any other value leaves the hours at 0.
            Dim iBMTipo As Integer = cboMaquina.SelectedValue
            If iBMTipo > 1 Then
                'CALCULO DE MAQUINA POR TrTCICLOM**
                If iBMTipo = 3 Then
                    cboMaquina.ValueMember = "Ciclo"
                    tsHorasT = cboMaquina.SelectedValue
                    tsHorasT = CDbl(txtCantidadP.Text) / txtpxHora.Text()
                    txtHTotales.Enabled = False
                Else
                    'CALCULO DE MAQUINAPOR TIEMPO DEL PROCESO!!! cambio 4
                    If iBMTipo = 4 Then
                        txtHTotales.Enabled = True
                        tsHorasT = txtHTotales.Text
                    End If
                End If
            Else
                txtHTotales.Enabled = False
                'CALCULO DE MAQUINA POR CANTIDAD
                tsHorasT = iCantidadP / dCambioM
            End If

            'Calcula los dias que tomara la programación
            cboMaquina.ValueMember = "CLAVE_MAQ"
            ' Decimal hours are turned into hours.minutes form and the mold change is added. For
            ' example, 2.5 hours gives 2 + (0.5*60)/100 = 2.30. With a 1.30 change this gives 2 +
            ' 0.60 + 1 = 3.60. Dead time is added only to iHorasT, which goes to Verifica_Tiempos,
            ' and not to the total shown.
            iEnteroTotalHTot = Fix(tsHorasT)
            DblHorasT = (((tsHorasT - iEnteroTotalHTot) * 60) / 100) + dBTiempoCambioM
            iHorasT = (iEnteroTotalHTot + DblHorasT + dTiempoMuerto + idBase)
            dHorasTotales = (iEnteroTotalHTot + DblHorasT + idBase)
            dTmoldeC = iTurnoIni
            txtHTotales.Text = FormatNumber(dHorasTotales, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            '
            iIdFtrabajo = Trim(cboMaquina.SelectedValue)

            ' When the last shift equals the shifts per week, one more day is counted.
            If iTurnoFin = iTurnosSemana Then
                iSumaDias += 1
            End If
            sVerificaTiempos = IClsFuncionesTK.Verifica_Tiempos(dtFechaI, dTmoldeC, iSumaDias, iTurnosSemana, iTurnoFin, dCambioM, bLaboral, iIdGTurnos, iIdFtrabajo, iHorasT, "", 0)
            Dim sHorasT As String = sVerificaTiempos
            Dim separatorR As Char = Microsoft.VisualBasic.ChrW(124)
            Dim separatorS() As Char = {separatorR}
            ' Fields of the result are read by position: 0 is the end date, 1 the end shift, 3 the
            ' extra shifts and 4 the total shifts. Fewer fields than these raise an error that
            ' reaches the Catch.
            Dim dFechaOrden() As String = sHorasT.Split(separatorS)
            ' Only the cycle-based machine type moves the end-date picker.
            If iBMTipo = 3 Then
                dtpFechaF.Value = CDate(dFechaOrden(0))
            End If
            '
            Dim iIdProduc As Integer = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
            Dim dCambioMolde As String = ICLSDevuelveDts.DevuelveValor("id_molde", "moldes", "WHERE codigo_m='" & cboMolde.Text.Trim.Replace("'", "''") & "'", "S")
            Dim txtMaquinaT As String = cboMaquina.Text.Trim
            Dim sCambiaFtrabajo As String = ICLSDevuelveDts.DevuelveValor("ftrabajo", "moldes_maquina", "WHERE idprodu01=" & iIdProduc & " AND cve_molde=" & dCambioMolde & " AND cve_maq='" & txtMaquinaT & "'", "S").Trim()
            ' Shift and day totals are filled only when this mold/machine/product combination is
            ' not cycle-based. For example, a field 4 value of 10 with 3 shifts per week shows 3
            ' days, and a field 3 value of 10 shows 1 extra shift.
            If sCambiaFtrabajo <> "3" Then
                Dim TTotal As Double
                txtTurnoF.Text = CInt(dFechaOrden(1))
                TTotal = CDbl(dFechaOrden(4)) / iTurnosSemana
                txtDTotales.Text = FormatNumber(Fix(TTotal), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                txtTAdicional.Text = CDbl(dFechaOrden(3)) Mod iTurnosSemana
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
