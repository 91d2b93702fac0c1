' Drives part of a production-planning form: picking a mold loads the active machines for that
' mold and the product on the current grid row, and picking a machine loads its shift group and
' hourly output. The shift, day and quantity fields are checked when they lose focus, and most of
' them then call CALCULA_TIEMPOS to recompute times. The combos serve several columns by switching
' ValueMember before each SelectedValue read, so every read must set the column it wants first. A
' mold must be chosen before a machine, and grdPartidas needs a current row.
Imports CSUtilerias
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

#Region "CATALOGO DE MAQUINAS"

    Private Sub cboMolde_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMolde.SelectionChangeCommitted
        Try
            ' Clears the old machine choice so it cannot stay paired with the new mold before the
            ' machine list is reloaded.
            cboMaquina.Text = ""
            txtMaquina.Text = ""
            cboMolde.ValueMember = "NOMBRE_MO"
            txtMolde.Text = Trim(cboMolde.SelectedValue)
            ' Rebuilds cboMaquina's list for the newly chosen mold.
            DatosMaquina()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cboMaquina_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMaquina.SelectionChangeCommitted
        Selecciona_Maquina()
    End Sub

    Private Sub DatosMaquina()
        Try
            ' SelectedValue returns the column named by ValueMember, so the mold id is read here
            ' and ValueMember is then left on CODIGO_MO.
            cboMolde.ValueMember = "ID_MOLDE"
            Dim vlintmolde As Integer = cboMolde.SelectedValue
            cboMolde.ValueMember = "CODIGO_MO"
            ' The product id comes from the grid's current row, so this throws if the grid has no
            ' current row; the Catch shows the message.
            Dim IDPRODU01 As Integer = Me.grdPartidas.CurrentRow.Cells("IDPRODU01").Value
            ' Set before DataSource is assigned so the rebuilt list reports machine keys, which
            ' Selecciona_Maquina relies on.
            cboMaquina.ValueMember = "CLAVE_MAQ"
            ' The two queries differ by back end: the AdminPAQ variant uses ALLTRIM and .T. for
            ' the active flag, while the other uses 1 and also drops machines whose estado is 1.
            If sTipoSistema = "AdminPAQ" Then
                dttMaquinasNomb = ICLSDevuelveDts.DevuelveDTS("DISTINC MA.CLAVE AS CLAVE_MAQ,ALLTRIM(MA.NOMBRE) AS NOMBRE_MAQ, MQ.L_ENSAMBLE, MQ.CICLO, MQ.FTRABAJO",
                                                              "MAQUINAS MA INNER JOIN MOLDES_MAQUINA MQ ON MQ.CVE_MAQ=MA.CLAVE",
                                                              " WHERE  MQ.ACTIVA = .T. AND MQ.CVE_MOLDE=" & vlintmolde & " AND IDPRODU01=" & IDPRODU01 & " ORDER BY CLAVE ASC",
                                                              1).Tables(0)
            Else
                dttMaquinasNomb = ICLSDevuelveDts.DevuelveDTS("distinct MA.CLAVE AS CLAVE_MAQ,MA.NOMBRE AS NOMBRE_MAQ, MQ.L_ENSAMBLE, MQ.CICLO, MQ.FTRABAJO",
                                                             "MAQUINAS MA INNER JOIN MOLDES_MAQUINA MQ ON MQ.CVE_MAQ=MA.CLAVE",
                                                             " WHERE  MQ.ACTIVA = 1 AND MQ.CVE_MOLDE=" & vlintmolde & " AND IDPRODU01=" & IDPRODU01 & " and ma.estado <> 1 ORDER BY CLAVE ASC",
                                                             1).Tables(0)

            End If

            cboMaquina.DataSource = dttMaquinasNomb
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Selecciona_Maquina()

        ' ===================================================================================================
        ' Obtiene datos de Ciclos de la máquina y el ciclo para traerse el tiempo
        '=====================================================================================================
        Try
            ' Reads product, mold and machine from the current selections; these must match the
            ' query that filled cboMaquina in DatosMaquina.
            Dim IDPRODU01 As Integer = Me.grdPartidas.CurrentRow.Cells("IDPRODU01").Value
            cboMolde.ValueMember = "ID_MOLDE"
            ' Guarda el idmolde para obtener las partidas
            Dim vlintmolde As Integer = cboMolde.SelectedValue
            cboMaquina.ValueMember = "NOMBRE_MAQ"
            txtMaquina.Text = Trim(cboMaquina.SelectedValue)
            'Obtengo la clave
            cboMaquina.ValueMember = "CLAVE_MAQ"
            ' The machine key is quoted into both following queries, with single quotes doubled.
            Dim MAQ As String = Trim(cboMaquina.SelectedValue)

            ' SE OBTIENEN LOS CICLOS DE LOS CENTROS DE TRABAJO
            '========================================================================================================================================
            Dim DT_HorasCiclos As DataTable = ICLSDevuelveDts.DevuelveDTS("TT.NOMBREGRUP, TT.DIACOMPLET, TT.TURNODIARI, TT.DIAADI, TT.TURNOADI, TT.IDTURNO",
                                                                          "TBLTURNOS TT INNER JOIN GRUPOS GP ON TT.IDTURNO=GP.IDTURNO",
                                                                          " WHERE GP.MAQUINA='" & MAQ.Replace("'", "''") & "'", 1).Tables(0)

            Dim VL_P_hora_Ciclos As String
            'si no hay registros no trabaja, indicando que no puede trabajar
            If DT_HorasCiclos.Rows.Count < 1 = False Then

                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "", 2)
                ' Each row overwrites the same text boxes, so when a machine maps to several
                ' groups the last row's values are the ones kept.
                For Each item As Object In DT_HorasCiclos.Rows
                    txtdSemana.Text = item("DIACOMPLET")
                    txtturnos.Text = item("TURNODIARI")
                    txtTurnoE.Text = item("TURNOADI")
                    txtDiaAdicional.Text = item("DIAADI")
                    txtGturnos.Text = item("NOMBREGRUP")
                    txtIdGTurnos.Text = item("IDTURNO")
                Next
            Else
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El Centro de trabajo no tiene asociado un Ciclo en el catalogo de Grupos", 2)
                LimpiaTiempos()
                ' Without a shift group the hourly output is not looked up, and the time fields
                ' are cleared.
                Return
            End If
            ' SE OBTIENE LA PRODUCCION POR HORA DEL PRODUCTO EN EL MOLDE/MAQUINA/Cavidad
            '***********************************************************************************
            VL_P_hora_Ciclos = ICLSDevuelveDts.DevuelveValor("P_hora", "MOLDES_MAQUINA", " WHERE IDPRODU01=" & IDPRODU01 & " AND CVE_MOLDE=" & vlintmolde & " AND CVE_MAQ='" & MAQ.Replace("'", "''") & "'", "S")

            ' An empty result or the text NULL means no product/mold/machine relation, so quantity
            ' entry stays disabled and no times can be computed.
            If VL_P_hora_Ciclos = "" Or VL_P_hora_Ciclos = "NULL" Then
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No se ha creado la relación Producto/Molde/Maquina ...", 2)
                txtpxHora.Text = "0"
                txtCantidadP.Enabled = False
                Exit Sub
            Else
                txtpxHora.Text = CDbl(VL_P_hora_Ciclos)
                ' A valid relation resets the total days to 0 and the start and end shifts to 1
                ' before quantity is entered.
                txtDTotales.Text = 0
                txtTurnoI.Text = 1
                txtTurnoF.Text = 1
                txtCantidadP.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub txtdSemana_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdSemana.KeyPress
        ICLSLlenaControl.Enteros(e, Me.txtdSemana, 1)
    End Sub

    Private Sub txtdSemana_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdSemana.LostFocus
        ' Blank or 0 becomes 1. Only a value of 7 enables the extra-day shift field, which is then
        ' set to 1; any other value in range disables it.
        If Me.txtdSemana.Text = "" Or Me.txtdSemana.Text = "0" Then
            Me.txtdSemana.Text = "1"
        End If
        If CDbl(Me.txtdSemana.Text) < 0 Or CDbl(Me.txtdSemana.Text) > 7 Then
            MessageBox.Show("Los días de la semana no pueden ser menor de 1 ni mayor a 7...", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtdSemana.SelectAll()
            Me.txtdSemana.Focus()
        ElseIf CDbl(Me.txtdSemana.Text) = 7 Then
            Me.txtTurnoE.Text = 1
            Me.txtTurnoE.Enabled = True
        Else
            Me.txtTurnoE.Enabled = False
        End If
    End Sub

    Private Sub txtTurnoE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTurnoE.KeyPress
        ICLSLlenaControl.Enteros(e, Me.txtTurnoE, 2)
    End Sub

    Private Sub txtTurnoE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTurnoE.LostFocus
        If Me.txtTurnoE.Text = "" Then
            ' A blank extra-day shift defaults to one less than the daily shifts, e.g. 3 daily
            ' shifts give 2.
            Me.txtTurnoE.Text = CDbl(txtturnos.Text) - 1
            Exit Sub
        End If
        ' Parsed as (TurnoE < turnos) = vbFalse, true when the extra-day value is not below the
        ' daily shifts. Both sides are strings, so the comparison is textual: with 3 daily shifts,
        ' 3 or 5 is reset to 3.
        If Me.txtTurnoE.Text < txtturnos.Text = vbFalse Then
            Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El Ciclo Inicial no puede ser mayor a los Ciclos diarios...", 3)
            Me.txtTurnoE.Text = txtturnos.Text
        End If
    End Sub

    Private Sub txtTurnoI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTurnoI.KeyPress
        ICLSLlenaControl.Enteros(e, Me.txtTurnoI, 3)
    End Sub

    Private Sub txtHTotales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHTotales.KeyPress
        ICLSLlenaControl.Enteros(e, Me.txtHTotales, 12)
    End Sub

    Private Sub txtHTotales_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHTotales.LostFocus
        CALCULA_TIEMPOS()
    End Sub

    Private Sub txtTurnoI_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTurnoI.LostFocus
        ' When no line is selected (SelOrden True), the start shift is neither checked nor
        ' recalculated.
        If SelOrden() Then
            Exit Sub
        End If
        ' Blank or 0 becomes 1, and a value above the daily shifts is clamped to them, compared as
        ' integers.
        If Me.txtTurnoI.Text = "" Or Me.txtTurnoI.Text = "0" Then
            Me.txtTurnoI.Text = "1"
        End If
        If CInt(Me.txtTurnoI.Text) > CInt(txtturnos.Text) Then
            Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El Ciclo Inicial no puede ser mayor a los Ciclo diarios...", 3)
            Me.txtTurnoI.Text = txtturnos.Text
        End If
        If CInt(Me.txtTurnoE.Text) > 0 Then
            ' Weekday with Monday as first day returns 1 for Monday through 7 for Sunday, so
            ' days-per-week + 1 is the first day after the full days. Example: 5 days gives 6,
            ' Saturday; if the start date is a Saturday, extra-day shifts are 2 and the start
            ' shift is 3, the start shift resets to 1. With 7 days the value is 8, which Weekday
            ' never returns.
            Dim VLintdia2 As Short = CDbl(Me.txtdSemana.Text) + 1
            If Weekday(Me.dtpFechaI.Value, FirstDayOfWeek.Monday) = VLintdia2 Then
                ' Compared as text, like the extra-day check above.
                If Me.txtTurnoI.Text > Me.txtTurnoE.Text Then
                    Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El Ciclo Inicial se encuentra fuera del rango permitido...", 2)
                    Me.txtTurnoI.Text = 1
                End If
            End If
        End If
        ' Times are recomputed only after the start shift has been normalized and range-checked.
        CALCULA_TIEMPOS()
    End Sub

    Private Sub dtpFechaI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaI.LostFocus
    End Sub

    Private Sub txtCantidadP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidadP.KeyPress
        ICLSLlenaControl.numeros(e, Me.txtCantidadP, 1, 3)
    End Sub

    Private Sub txtCantidadP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidadP.LostFocus
        If Me.txtCantidadP.Text = "" Then
            Me.txtCantidadP.Text = "0"
        End If
        ' Times are recomputed from the unformatted entry. The text is formatted only afterwards,
        ' with iDecimalesUnidades decimals, a leading zero, parentheses for negatives and digit
        ' grouping.
        CALCULA_TIEMPOS()
        Me.txtCantidadP.Text = FormatNumber(Me.txtCantidadP.Text, iDecimalesUnidades, TriState.True, TriState.True, TriState.True)
    End Sub

    Private Sub tstPlanear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstPlanear.Click
        ' The button is disabled while GuardaPlaneacion runs, so a second click cannot start
        ' another save.
        Me.tstPlanear.Enabled = False
        GuardaPlaneacion()
        Me.tstPlanear.Enabled = True
    End Sub

End Class
