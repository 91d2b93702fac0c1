Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports vb = Microsoft.VisualBasic

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles deletion of the selected row's planning and runs only for access level 5. For series
    ''' 1 the row is kept and its scheduling fields are cleared; for series 2 and up the row is
    ''' deleted outright. Two checks run first: one for MRP already run or raw-material output, and
    ''' one for the row already being in production. After the database step the order is reloaded
    ''' and the same row is reselected.
    ''' </summary>
    Private Sub tstBOrden_Click(sender As Object, e As EventArgs) Handles tstBOrden.Click
        Try
            Dim bytUserNvel As Byte

            'Carga la Orden
            Dim bError As Boolean, bEnProduccion As Boolean, sSerie As String, SFolio As String, IdProdu As Integer, iIdent As Integer, iserie As Integer, dAhora As DateTime
            ' A True result from SelOrden ends the handler before the access code is checked.
            If SelOrden() = True Then Exit Sub
            bytUserNvel = ValidaUsuario(Trim(mskAcceso.Text))
            ' Any level other than 5 falls through silently, with no message.
            If bytUserNvel = 5 Then
                cboOrdenP.ValueMember = "LOTE"
                ' Only the text before the first dash of LOTE is kept. For example, "123A-2"
                ' becomes "123A", which the queries compare with the trimmed Orden number joined
                ' to folio.
                SFolio = Trim(cboOrdenP.SelectedValue).Split("-"c)(0)
                sSerie = Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value)
                IdProdu = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
                iIdent = grdPartidas.CurrentRow.Cells("IDENT").Value
                iserie = grdPartidas.CurrentRow.Cells("SERIE").Value

                ' Server time is used rather than local time, so the in-production test matches
                ' the database clock.
                dAhora = ICLSLlenaControl.FechaServer
                If MessageBox.Show("¿ Desea borrar el producto: " & sSerie & " de la orden " & SFolio & " Serie=" & iserie & "?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vb.vbYes Then

                    'Si es Serie =1 Borra la Orden
                    If Me.txtSerie.Text = 1 Then
                        ' Series 1 is blocked if any Planea_Produccion row for this order, product
                        ' and series has MRP or material output. Other series check only their own
                        ' Planeaseries row by ident.
                        bError = ICLSDevuelveDts.DevuelveBand("ident", "Planea_Produccion", " Where Rtrim(LTRIM(str(Orden))) + folio='" & SFolio & "' and IdProdu01=" & IdProdu & " and (Mrp>0 or Salida_act>0) and Serie = " & iserie)
                    Else
                        'Si es otra serie verifica  que no se haya planeado
                        bError = ICLSDevuelveDts.DevuelveBand("ident", "Planeaseries", " Where Ident = " & iIdent & " and (Mrp>0 or Salida_act>0)")
                    End If

                    ' AdminPAQ needs its own literal syntax: brace date literals and .T./.F.
                    ' logicals. The other branch uses quoted date strings and 1/0.
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        ' The row counts as in production when it started before now, is not a
                        ' reservation and is not virtually cancelled.
                        bEnProduccion = ICLSDevuelveDts.DevuelveBand("ident", "Planea_Produccion", " Where Rtrim(LTRIM(str(Orden))) + folio='" & SFolio & "' and IdProdu01=" & IdProdu & " and FInicial<" & dAhora.ToString("{^yyyy/MM/dd HH:mm:ss}") & " and MpReserva<>.T. and CANCEL_VIR = .F. and Serie= " & iserie)
                    Else
                        bEnProduccion = ICLSDevuelveDts.DevuelveBand("ident", "Planea_Produccion", " Where Rtrim(LTRIM(str(Orden))) + folio='" & SFolio & "' and IdProdu01=" & IdProdu & " and FInicial<'" & dAhora.ToString("yyyyMMdd HH:mm:ss") & "' and MpReserva<>1 and CANCEL_VIR =0 and Serie= " & iserie)
                    End If
                    ' This test runs before the MRP check, so a running component shows this
                    ' message and exits even if MRP also ran.
                    If bEnProduccion = True Then
                        MessageBox.Show("La planeación del componente no se puede eliminar, se encuentra en producción" & Chr(13) & "Para poder eliminar el movimiento debe de planear la Orden con una fecha mayor a la Actual", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    If bError = True Then
                        MessageBox.Show("La Orden no se puede borrar, el MRP ya ha sido ejecutado para este pedido, o ya tiene salidas de MP", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        'Borra las Semanas
                        If Me.txtSerie.Text >= 2 Then
                            ' Later series are removed from both tables. Planea_produccion is
                            ' matched by ident, and PlaneaSeries by its identpp link to that
                            ' ident.
                            IClsManttoTablas.operacion("DELETE FROM Planea_produccion WHERE ident=" & iIdent)
                            IClsManttoTablas.operacion("DELETE FROM PlaneaSeries WHERE identpp=" & iIdent)
                        Else
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                ' Series 1 is never deleted, only reset, so the order line stays
                                ' available to plan again. Dates become {} here and NULL in the
                                ' other branch.
                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET " _
                                & "Finicial={}, Ffinal={}, TInicial=0, TFinal=0, Maquina='', Molde='', PxHora=0, Turnos=0, Turno_Ex=0, Dias=0, BManto=.F., BNoLaboral=.F., Grupo=0, DurHoras=0, Producir=0 " _
                                & " WHERE alltrim(str(Orden)) + folio= '" & SFolio & "' and IdProdu01=" & IdProdu & " and Serie=1")
                            Else
                                IClsManttoTablas.operacion("UPDATE Planea_produccion SET " _
                                & "Finicial=NULL, Ffinal=NULL, TInicial=0, TFinal=0, Maquina='', Molde='', PxHora=0, Turnos=0, Turno_Ex=0, Dias=0, BManto=0, BNoLaboral=0, Grupo=0, DurHoras=0, Producir=0 " _
                                & " WHERE Rtrim(LTRIM(str(Orden))) + folio= '" & SFolio & "' and IdProdu01=" & IdProdu & " and Serie=1")
                            End If

                        End If
                    End If

                    ' The order and row position are captured before cargarDatos and CARGARFOLIOS
                    ' rebuild the combo and grid, so the selection can be restored afterwards.
                    Dim nOrden As String, nIndex As Integer
                    cboOrdenP.ValueMember = "LOTE"
                    nOrden = cboOrdenP.SelectedValue
                    nIndex = grdPartidas.CurrentRow.Index
                    cargarDatos()
                    CARGARFOLIOS(MODIFICACION)
                    cboOrdenP.Text = nOrden

                    SeleccionaOrden()

                    ' If the removed row was the last one, the index steps back by one. For
                    ' example, with 3 rows and index 2 removed, RowCount is 2, so the index
                    ' becomes 1.
                    If grdPartidas.RowCount <= nIndex Then nIndex = nIndex - 1

                    grdPartidas.CurrentCell = grdPartidas.Item(0, nIndex)
                    SeleccionaReg()

                    Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Proceso Terminado... Puede continuar", TipoMsg.infOperacionexitosa)

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected row as virtually cancelled (Cancel_Vir) instead of deleting it, for
    ''' access level 5 only. Grouped rows are refused, and so are rows whose planned end is still in
    ''' the future. Afterwards the order is reloaded and the same grid position is reselected.
    ''' </summary>
    Private Sub TstEVirtual_Click(sender As Object, e As EventArgs) Handles TstEVirtual.Click
        Try
            Dim bytUserNvel As Byte

            'Carga la Orden
            If SelOrden() = True Then Exit Sub
            bytUserNvel = ValidaUsuario(Trim(mskAcceso.Text))
            If bytUserNvel = 5 Then

                Dim SFolio As String

                Dim iMovDestino As Integer
                Dim sSerie As String, IdProdu As Integer, iIdent As Integer, iSerie As Integer, dAhora As DateTime

                cboOrdenP.ValueMember = "LOTE"
                ' Here the whole LOTE is kept without splitting. It is used only in the
                ' confirmation text, since the update goes by ident.
                SFolio = Trim(cboOrdenP.SelectedValue)
                ' MOVDESTINO of 1 or more marks a grouped order, which cannot be cancelled
                ' virtually.
                iMovDestino = Trim(grdPartidas.CurrentRow.Cells("MOVDESTINO").Value)
                If iMovDestino >= 1 Then
                    Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No se puede Eliminar de forma virtual una orden agrupada... ", TipoMsg.infException)
                    Exit Sub
                Else
                    Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "", TipoMsg.infFuente)
                End If
                sSerie = Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value)
                IdProdu = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
                iIdent = grdPartidas.CurrentRow.Cells("IDENT").Value
                iSerie = grdPartidas.CurrentRow.Cells("SERIE").Value
                dAhora = ICLSLlenaControl.FechaServer
                If MessageBox.Show("¿ Desea dar de baja virtual el producto: " & sSerie & " de la Orden " & SFolio & " Serie " & iSerie & " ?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vb.vbYes Then

                    Dim berror As Boolean

                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        ' Unlike the delete check, this one tests the end date. A row that
                        ' finishes after now, is not a reservation and is not already cancelled is
                        ' treated as in production.
                        berror = ICLSDevuelveDts.DevuelveBand("ident", "Planea_Produccion", " Where ident=" & iIdent & " and Ffinal>" & dAhora.ToString("{^yyyy/MM/dd HH:mm:ss}") & " and MpReserva<>.T. and CANCEL_VIR = .F.")
                    Else
                        berror = ICLSDevuelveDts.DevuelveBand("ident", "Planea_Produccion", " Where ident=" & iIdent & " and Ffinal>'" & dAhora.ToString("yyyyMMdd HH:mm:ss") & "' and MpReserva<>1 and CANCEL_VIR = 0")
                    End If
                    If berror = True Then
                        MessageBox.Show("La planeación del componente no se puede dar de baja virtual, se encuentra en producción" & Chr(13) & Chr(13) & "Para poder dar de baja el movimiento debe de ajustar su planeación con una fecha de terminación menor a la Actual", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    ' Only the flag changes, so the planning data stays in place.
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Cancel_Vir=.T. WHERE ident=" & iIdent)
                    Else
                        IClsManttoTablas.operacion("UPDATE Planea_produccion SET Cancel_Vir=1 WHERE ident=" & iIdent)
                    End If
                    Dim nOrden As String, nIndex As Integer
                    cboOrdenP.ValueMember = "LOTE"
                    nOrden = cboOrdenP.SelectedValue
                    nIndex = grdPartidas.CurrentRow.Index
                    cargarDatos()
                    ' The reload uses ELIMINACION here, while the delete handler uses
                    ' MODIFICACION.
                    CARGARFOLIOS(ELIMINACION)
                    cboOrdenP.Text = nOrden

                    SeleccionaOrden()
                    ' The saved index is reused as is, with no bounds adjustment like the delete
                    ' handler's.
                    grdPartidas.CurrentCell = grdPartidas.Item(0, nIndex)
                    SeleccionaReg()
                    Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Proceso Terminado... Puede continuar", TipoMsg.infOperacionexitosa)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles partial-planning mode, using the button caption as the mode state. On entry it
    ''' requires a selected row, a planned series 1 (Producir above zero) and units still unplanned.
    ''' It then proposes the next series number, locks the grid and enables the edit panels.
    ''' Clicking again ("Cancelar") restores the caption and the grid.
    ''' </summary>
    Private Sub tstSerie_Click(sender As Object, e As EventArgs) Handles tstSerie.Click
        Try

            'Carga la Orden
            If SelOrden() = True Then Exit Sub
            ' Selected is a Boolean, so comparing it with 0 is true when the current row is not
            ' selected.
            If grdPartidas.CurrentRow.Selected = 0 Then
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Seleccione un Producto", TipoMsg.infException)
                Exit Sub
            End If

            'Estaa debe liberarce a la hora de quitar la serie
            If grdPartidas.CurrentRow.Cells("Producir").Value <= 0 Then
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Es necesario Planear la Serie 1", TipoMsg.infException)
                Exit Sub
            End If

            Dim sOrden As String, Sfolio As String, IdProdu As Integer, resto As String, anticipo As String

            ' The same selected item is read twice by switching ValueMember, to get ORDEN and
            ' FOLIO separately.
            cboOrdenP.ValueMember = "ORDEN"
            sOrden = Trim(cboOrdenP.SelectedValue)
            cboOrdenP.ValueMember = "FOLIO"
            Sfolio = Trim(cboOrdenP.SelectedValue)
            ' anticipo holds the dialect's false literal, so the sum below excludes virtually
            ' cancelled rows.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                anticipo = ".F."
            Else
                anticipo = "0"
            End If
            IdProdu = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
            ' Adds up the units already planned across all non-cancelled series of this product in
            ' the order.
            resto = ICLSDevuelveDts.DevuelveValor("SUM(PRODUCIR)", "planea_produccion", _
                                                  "where ORDEN=" & sOrden _
                                                  & " AND RTRIM(LTRIM(FOLIO))='" & Sfolio _
                                                  & "' AND IDPRODU01=" & IdProdu _
                                                  & "AND CANCEL_VIR=" & anticipo, "S")
            ' With no matching rows the sum comes back empty or "NULL". It is forced to "0" so the
            ' comparison below still works.
            If resto = "" Or resto = "NULL" Then resto = "0"
            ' Both values are compared as formatted strings. For example, a total of 1000 and a
            ' planned sum of 1000 both format alike, so nothing is pending and the mode is not
            ' entered.
            If FormatNumber(TxtTotal.Text) = FormatNumber(resto) Then
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No se tienen unidades Pendientes por Planear", TipoMsg.infOperacionexitosa)
                Exit Sub
            End If

            If tstSerie.Text = "Parc. Plan." Then
                tstSerie.Text = "Cancelar"
                grdPartidas.Enabled = False
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Generando la Nueva Serie", TipoMsg.infTextoAyuda)
                'this permite sacar la serie maxima
                Dim nId As Integer, nSerie As Integer
                nId = grdPartidas.CurrentRow.Cells("IDPRODU01").Value
                nSerie = grdPartidas.CurrentRow.Cells("SERIE").Value
                ' Finds the highest series already shown for the same product. For example, series
                ' 1, 2 and 3 give a new txtSerie of 4.
                For i As Integer = 0 To grdPartidas.Rows.Count - 1
                    If nId = grdPartidas.Rows(i).Cells("IDPRODU01").Value Then
                        If nSerie < grdPartidas.Rows(i).Cells("SERIE").Value Then
                            nSerie = grdPartidas.Rows(i).Cells("SERIE").Value
                        End If
                    End If
                Next
                txtSerie.Text = nSerie + 1
                SeleccionaReg()

                pnlSerie.Enabled = 1
                pnlRecursos.Enabled = 1
                pnlSemana.Enabled = 1
                pnlpxh.Enabled = 1
                pnlfechas.Enabled = 1
                pnlproduccion.Enabled = 1

            Else
                ' Leaving the mode clears the message and unlocks the grid. The panels are
                ' disabled only when the reselected row is not virtually cancelled.
                Call ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "", TipoMsg.infEliminaMensaje)
                tstSerie.Text = "Parc. Plan."
                grdPartidas.Enabled = True
                SeleccionaReg()
                If grdPartidas.CurrentRow.Cells("CANCEL_VIR").Value = False Then
                    pnlSerie.Enabled = 0
                    pnlRecursos.Enabled = 0
                    pnlSemana.Enabled = 0
                    pnlpxh.Enabled = 0
                    pnlfechas.Enabled = 0
                    pnlproduccion.Enabled = 0
                End If
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
