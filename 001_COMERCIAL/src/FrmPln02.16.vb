Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the date-reassignment panel for the selected component, but only when its ASIGNA_T
    ''' cell is true; otherwise nothing happens. While the panel is open, the main tab and the
    ''' toolbar are disabled so the user can only work in the panel.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        LimpiaMensaje()
        If grdPartidas.RowCount > 0 Then
            If grdPartidas.SelectedRows.Count > 0 Then
                ' The cell value is used directly as a Boolean, so it must convert to True or
                ' False.
                If grdPartidas.CurrentRow.Cells.Item("ASIGNA_T").Value Then
                    pnlAsigFech.Visible = True
                    tabprincipal.Enabled = False
                    ToolStrip1.Enabled = False
                    ' Seeds the panel fields with the current schedule so the user edits from the
                    ' existing dates and cycles.
                    dtpFechI2.Value = dtpFechaI.Value
                    dtpFechF2.Value = dtpFechaF.Value
                    txtTurnI2.Text = txtTurnoI.Text
                    txtTurnF2.Text = txtTurnoF.Text
                    ' Keeps the final cycle as it was before editing. ToolStripButton4_Click
                    ' compares it with the new final cycle to detect a change, choose the
                    ' direction and compute the shift for upper components.
                    iTurnoAnt = CInt(txtTurnoF.Text)
                End If
            Else
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Seleccione un componente", 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closes the panel after saving the cycle through GuardarTurno, without rescheduling anything.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        GuardarTurno()
        pnlAsigFech.Visible = False
        tabprincipal.Enabled = True
        ToolStrip1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reschedules the selected component to the panel's final date and cycle, then optionally
    ''' shifts the components above it by the same number of cycles. Any exception is only shown to
    ''' the user, and database updates already made stay in place.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        GuardarTurno()
        Dim iRowSeleccionado As Integer
        Try
            Dim iSufijo As String
            ' Takes the selected row's sufijo. The query below uses it to pick that component and
            ' the ones with lower sufijo in the same order.
            iSufijo = ICLSDevuelveDts.DevuelveValor("sufijo", "planea_produccion", "where ident=" & grdPartidas.CurrentRow.Cells("IDENT").Value, "S").Trim
            Dim ds As DataTable
            Dim usertext As String = Trim(mskAcceso.Text)
            Dim result As Byte = ValidaUsuario(usertext)
            If result = 1 Then
                ' 7 is the value MsgBox returns for No.
                If MsgBox("Realmente deseas cambiar la fecha", MsgBoxStyle.YesNo) = 7 Then
                    Return
                End If
                ' An unchanged final cycle means there is nothing to shift, so the process stops.
                If iTurnoAnt = CInt(txtTurnF2.Text) Then
                    MsgBox("Debes de cambiar el Turno para que tenga efecto el cambio de fechas")
                    Return
                End If
                ' An equal start and final cycle on the same date falls through to the "cannot be
                ' less" message as well.
                If CInt(txtTurnI2.Text) < CInt(txtTurnF2.Text) Or dtpFechI2.Value <> dtpFechF2.Value Then
                    ' txtturnos holds the maximum cycle allowed, so a final cycle above it is
                    ' rejected.
                    If (CInt(txtTurnF2.Text) > CInt(txtturnos.Text)) = False Then
                        Dim Lado As Byte
                        ' The two branches build the same order-key filter in two SQL dialects:
                        ' IIF for AdminPAQ and CASE otherwise. The key matches the text shown in
                        ' cboOrdenP. Ordering by sufijo descending makes row 0 the selected
                        ' component.
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            ds = ICLSDevuelveDts.DevuelveDTS("finicial,ffinal,idprodu01,maquina,molde,tinicial,tfinal,pxhora,sufijo,ident", "planea_produccion ", "where IIF(seriedoc='', LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(tipodoc)), LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc)))='" & cboOrdenP.Text.Replace("'", "''") & "' and sufijo<=" & iSufijo & " and seccion<3 order by sufijo desc", 1).Tables(0)
                        Else
                            ds = ICLSDevuelveDts.DevuelveDTS("finicial,ffinal,idprodu01,maquina,molde,tinicial,tfinal,pxhora,sufijo,ident", "planea_produccion", "where CASE WHEN (seriedoc=NULL or SERIEDOC='')  THEN LTRIM(RTRIM(str(orden)+folio+'->'+tipodoc)) ELSE LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc)) END ='" & cboOrdenP.Text.Replace("'", "''") & "' and sufijo<=" & iSufijo & " and seccion<3 order by sufijo desc", 2).Tables(0)
                        End If

                        ' Lado is 1 when the final cycle moves later and 2 when it moves earlier.
                        ' Both reprograma calls receive it.
                        If iTurnoAnt < txtTurnF2.Text Then
                            Lado = 1
                        Else
                            Lado = 2
                        End If
                        For i As Integer = 0 To ds.Rows.Count - 1
                            If i = 0 Then
                                ' fI and fIS are computed but not used by the update below.
                                Dim fI As Date = ds.Rows(0).Item("ffinal")
                                Dim fF As Date = dtpFechF2.Value
                                Dim fIS As String
                                Dim fFS As String
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    ' AdminPAQ takes dates as {^yyyy/MM/dd} literals, while the
                                    ' other system takes quoted strings.
                                    fIS = "{^" & fI.ToString("yyyy/MM/dd") & "}"
                                    fFS = "{^" & fF.ToString("yyyy/MM/dd") & "}"

                                Else
                                    fIS = "'" & fI.ToString("yyyy/MM/dd") & "'"
                                    fFS = "'" & fF.ToString("yyyy/MM/dd") & "'"
                                End If
                                ' Writes the new final date and cycle straight to the selected
                                ' component before rescheduling runs.
                                IClsManttoTablas.operacion("UPDATE planea_produccion set ffinal=" & fFS & ",tfinal=" & txtTurnF2.Text & " WHERE ident=" & ds.Rows(i).Item("ident"))
                                ' Mode 2 is used for the selected component. Mode 0 is used for
                                ' the upper components further down.
                                IClsFuncionesTK.reprograma(ds.Rows(0).Item("finicial"), ds.Rows(0).Item("idprodu01"), ds.Rows(0).Item("maquina"), ds.Rows(0).Item("molde"), txtturnos.Text, txtTurnF2.Text, dtpFechF2.Value, 2, Lado)
                                ' Saves the grid position so later iterations can step upward from
                                ' it.
                                iRowSeleccionado = grdPartidas.CurrentRow.Index

                                ' If the user declines to reprogram the upper components, the form
                                ' is closed and refreshed just as at the end, and only the
                                ' selected component stays changed.
                                If ds.Rows.Count > 1 Then
                                    If MsgBox("Deseas reprogramar los componentes superiores al componente seleccionado", MsgBoxStyle.YesNo) = 7 Then
                                        MsgBox("El proceso terminó de forma satisfactoria!!!", MsgBoxStyle.Information)
                                        pnlAsigFech.Visible = False
                                        tabprincipal.Enabled = True
                                        ToolStrip1.Enabled = True
                                        cargarDatos()
                                        SeleccionaOrden()
                                        dtpFechaI.Value = dtpFechI2.Value
                                        dtpFechaF.Value = dtpFechF2.Value
                                        txtTurnoI.Text = txtTurnI2.Text
                                        txtTurnoF.Text = txtTurnF2.Text
                                        Return
                                    End If

                                End If
                            Else
                                ' Each later iteration moves the grid selection one row up, so it
                                ' assumes the rows above the selected one match ds rows 1, 2 and
                                ' so on.
                                iRowSeleccionado = iRowSeleccionado - 1
                                grdPartidas.Rows(iRowSeleccionado).Selected = True
                                grdPartidas.CurrentCell = grdPartidas.Rows(iRowSeleccionado).Cells(0)
                                ' Both values are read from the database by the grid row's IDENT,
                                ' not from ds.
                                Dim dtFin As Date = ICLSDevuelveDts.DevuelveValor("ffinal", "planea_produccion", "WHERE ident=" & grdPartidas.Item("IDENT", iRowSeleccionado).Value, "S")
                                Dim iTur As Integer = ICLSDevuelveDts.DevuelveValor("tinicial", "planea_produccion", "WHERE ident=" & grdPartidas.Item("IDENT", iRowSeleccionado).Value, "S")
                                Dim sIdenTTerm As String
                                ' Shifts the component's start cycle by the same amount the final
                                ' cycle moved. For example, with an old final cycle of 3 and a new
                                ' one of 5, a tinicial of 4 becomes 6. With a new final cycle of
                                ' 1, it becomes 2.
                                If iTurnoAnt < txtTurnF2.Text Then
                                    iTur = iTur + (CInt(txtTurnF2.Text) - iTurnoAnt)
                                Else
                                    iTur = iTur - (iTurnoAnt - CInt(txtTurnF2.Text))

                                End If
                                ' Looks for any existing record that already starts on that date
                                ' and shifted cycle.
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    sIdenTTerm = ICLSDevuelveDts.DevuelveValor("ident", "planea_produccion", "WHERE finicial={^" & dtFin.ToString("yyyy/MM/dd") & "} and tinicial=" & iTur, "S").Trim
                                Else
                                    sIdenTTerm = ICLSDevuelveDts.DevuelveValor("ident", "planea_produccion", "WHERE finicial='" & dtFin.ToString("yyyy/MM/dd") & "' and tinicial=" & iTur, "S").Trim
                                End If
                                ' A match stops the loop and asks for manual scheduling.
                                ' Components handled in earlier iterations keep their changes.
                                If sIdenTTerm <> "NULL" And sIdenTTerm <> "" Then
                                    MsgBox("Existe una orden programada en en esta fecha y en esté ciclo. Programe de forma manual", MsgBoxStyle.Critical)
                                    Return
                                End If
                                ' The main start fields are set to the shifted values, before the
                                ' reprograma call and before the final refresh.
                                dtpFechaI.Value = dtFin.ToString("dd/MM/yyyy")
                                txtTurnoI.Text = iTur
                                IClsFuncionesTK.reprograma(ds.Rows(i).Item("finicial"), grdPartidas.Item("IDPRODU01", iRowSeleccionado).Value, ds.Rows(i).Item("maquina"), ds.Rows(i).Item("molde"), txtturnos.Text, iTur, dtFin, 0, Lado)
                            End If
                        Next

                        MsgBox("El proceso terminó de forma satisfactoria!!!", MsgBoxStyle.Information)
                        pnlAsigFech.Visible = False
                        tabprincipal.Enabled = True
                        ToolStrip1.Enabled = True
                        ' The data is reloaded first, and then the panel's values are copied back,
                        ' so the main fields end up showing what the user entered.
                        cargarDatos()
                        SeleccionaOrden()
                        dtpFechaI.Value = dtpFechI2.Value
                        dtpFechaF.Value = dtpFechF2.Value
                        txtTurnoI.Text = txtTurnI2.Text
                        txtTurnoF.Text = txtTurnF2.Text
                    Else
                        MsgBox("El ciclo final no debe ser mayor a: " & txtturnos.Text, MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("El ciclo final no puede ser menor al ciclo inicial", MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub txtTurnF2_TextChanged(sender As Object, e As EventArgs) Handles txtTurnF2.TextChanged
        LimpiaMensaje()
    End Sub

    ''' <summary>
    ''' Passes each keystroke to ICLSLlenaControl.numeros for filtering. This handler and the
    ''' txtTurnI2 one differ only in the last argument.
    ''' </summary>
    Private Sub txtTurnF2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTurnF2.KeyPress
        LimpiaMensaje()
        ICLSLlenaControl.numeros(e, txtTurnF2, 0, 1)
    End Sub

    Private Sub txtTurnI2_TextChanged(sender As Object, e As EventArgs) Handles txtTurnI2.TextChanged
        LimpiaMensaje()
    End Sub

    Private Sub txtTurnI2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTurnI2.KeyPress
        LimpiaMensaje()
        ICLSLlenaControl.numeros(e, txtTurnI2, 0, 0)
    End Sub

    ''' <summary>
    ''' Clicking the status label clears the current message.
    ''' </summary>
    Private Sub lblEstado_Click(sender As Object, e As EventArgs) Handles lblEstado.Click
        LimpiaMensaje()
    End Sub
End Class
