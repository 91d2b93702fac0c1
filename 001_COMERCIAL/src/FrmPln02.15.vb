' Handles downtime and overtime hours for the selected row of grdPartidas on the production
' planning form, plus a product chart dialog and a concept lookup. The downtime and overtime
' buttons check the selection and the access code, then set bTiempoME to 1 or 0. They disable the
' rest of the form and open pnlTiemposMuertos with the existing tiempome rows and their hour
' total. The save and delete handlers read bTiempoME to choose tipo 1 or 2 and concept type 70 or
' 72, and they reload the grid and the total after each change. Closing the panel writes a changed
' downtime total back through GuardaPlaneacion and re-enables the form. SQL text branches on
' sTipoSistema: "AdminPAQ" uses mgw tables and {^yyyy/MM/dd} date literals, anything else uses adm
' tables and quoted yyyyMMdd strings.
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Imports System.Data.OleDb
Imports System.Globalization

Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports System.Math

Partial Public Class FrmPln02
    Inherits Form

    ''' <summary>
    ''' Opens FrmIng14 for the product on the current row. The code goes in FrmIng14.Gcodigo and the
    ''' name in GCampo2. GCampo1 gets the largest N_optimo among the root rows (padre '0') of
    ''' estruc_producto for that product's internal id.
    ''' </summary>
    Private Sub tstGrafico_Click(sender As Object, e As EventArgs) Handles tstGrafico.Click
        Try
            If grdPartidas.RowCount <= 0 Then
                MessageBox.Show("Seleccione un producto por favor", "Atención", MessageBoxButtons.OK)
                Exit Sub
            End If
            Dim sCodProductos As String = Trim(grdPartidas.CurrentRow.Cells.Item("CCODIGOP01").Value)
            Dim sNomProductos As String = Trim(grdPartidas.CurrentRow.Cells.Item("CNOMBREP01").Value)
            ' A string comparison with "" is true for any non-empty trimmed code, so a blank code
            ' skips the dialog without a message.
            If sCodProductos > "" Then
                FrmIng14.Gcodigo = sCodProductos
                GCampo2 = sNomProductos
                Dim sIDproductos As String
                If sTipoSistema = "AdminPAQ" Then
                    ' Single quotes in the code are doubled so that a code containing an
                    ' apostrophe stays one SQL string literal.
                    sIDproductos = ICLSDevuelveDts.DevuelveValor("Cidprodu01", "mgw10005", "WHERE ccodigop01 = '" & (sCodProductos.Replace("'", "''")) & "'", "S").Trim
                Else
                    sIDproductos = ICLSDevuelveDts.DevuelveValor("CIDPRODUCTO", "admProductos", "WHERE CCODIGOPRODUCTO = '" & (sCodProductos.Replace("'", "''")) & "'", "S").Trim
                End If
                ' The product id is placed in the filter without quotes, so it is compared as a
                ' number.
                GCampo1 = ICLSDevuelveDts.DevuelveValor("MAX(N_optimo)", "estruc_producto", "WHERE idprodu01 = " & (sIDproductos) & " AND padre = '0'", "S").Trim

                FrmIng14.ShowDialog()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The sense is inverted: it returns True, after showing a message, when there is nothing to
    ''' work on and the caller should stop. It returns False only when a row is selected.
    ''' </summary>
    Private Function SelOrden() As Boolean
        If grdPartidas.RowCount <= 0 Then
            ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Seleccione una Orden de Producción", 3)
            Return True
        Else
            If grdPartidas.SelectedRows.Count = 0 Then
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Seleccione un Producto", 3)
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Private Sub cmdF3TM_Click(sender As Object, e As EventArgs) Handles cmdF3TM.Click
        Dim sKey As Byte
        If SelOrden() = True Then
            Exit Sub
        End If
        ' Only a key of 1 opens downtime editing. Any other value leaves the handler silently.
        sKey = ValidaUsuario(Trim(mskAcceso.Text)) 'LLamada al metodo para validar el acceso 
        If sKey = 1 Then
            ' Downtime mode flag, read later by the save, delete and exit handlers.
            bTiempoME = 1
            ' Locks the tabs and menu so the selected partida cannot change while the panel is
            ' open.
            inabilitaform()
            ICLSLlenaControl.llenaCombo(cboTiempoMuerto, "DESCRIP, ident", "tblconceptostk", " where ctipodoc=70 and clave='PNOP' order by Descrip asc")
            lblTituloTME.Text = "Tiempo Muerto (Horas)"
            txtTiempoME.Text = "0.00"

            Dim dtstituposu As New DataTable

            dtstituposu = ICLSDevuelveDts.DevuelveDTS("TM.Fecha, tm.Horas, tc.Descrip, tm.ident, tm.identpp, tm.identtc, tm.tipo", "tiempome tm inner join tblconceptostk tc on tm.identtc=tc.ident", " where tm.tipo = 1 and (tc.ctipodoc=70 and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & ")", 1).Tables(0)

            dgvTiemposMuertos.DataSource = dtstituposu


            ' The sum comes back as text. A partida with no rows yields "" or "NULL", which
            ' becomes "0.00" so that FormatNumber receives a number.
            Dim iHorasTotalesTm As String = ICLSDevuelveDts.DevuelveValor("sum(horas) as Horas", "tiempome tm", "Where tm.tipo = 1 and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value, "I")

            If iHorasTotalesTm = "" Or iHorasTotalesTm = "NULL" Then
                iHorasTotalesTm = "0.00"
            End If

            txtTotalTME.Text = FormatNumber(iHorasTotalesTm, iDecimalesUnidades, TriState.False, TriState.False, TriState.True)

            pnlTiemposMuertos.Visible = 1
        End If

    End Sub

    ''' <summary>
    ''' Clearing the grid selection makes the next save insert a new row instead of updating one.
    ''' </summary>
    Private Sub tstNuevo_Click(sender As Object, e As EventArgs) Handles tstNuevo.Click
        txtTiempoME.Text = "0.00"
        dgvTiemposMuertos.ClearSelection()
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the editors. While that row stays selected, saving updates it by
    ''' its ident.
    ''' </summary>
    Private Sub dgvTiemposMuertos_Click(sender As Object, e As EventArgs) Handles dgvTiemposMuertos.Click
        If dgvTiemposMuertos.RowCount > 0 Then
            dtpTiempoME.Value = dgvTiemposMuertos.CurrentRow.Cells.Item("dgvFecha").Value
            txtTiempoME.Text = dgvTiemposMuertos.CurrentRow.Cells.Item("dgvHoras").Value
            cboTiempoMuerto.SelectedValue = dgvTiemposMuertos.CurrentRow.Cells.Item("dgvidenttc").Value

        End If

    End Sub

    ''' <summary>
    ''' An entry of exactly "0.00" means there is nothing to save. Text is parsed with the invariant
    ''' culture and written back the same way, so "2.5" reaches the SQL as 2.5 with a dot whatever
    ''' the machine locale. Unparseable text is reset to "0.00" and nothing is written.
    ''' </summary>
    Private Sub tstGuardar_Click(sender As Object, e As EventArgs) Handles tstGuardar.Click
        Dim dFechaOrden As Date
        Dim iConceptoTM As Integer

        ' The short date string converted back to Date drops the time of day, so only the calendar
        ' day is stored.
        dFechaOrden = dtpTiempoME.Value.ToShortDateString
        iConceptoTM = cboTiempoMuerto.SelectedValue

        If txtTiempoME.Text <> "0.00" Then
            Dim dHoras As Decimal
            If Not Decimal.TryParse(txtTiempoME.Text, NumberStyles.Float, CultureInfo.InvariantCulture, dHoras) Then
                txtTiempoME.Text = "0.00"
                Exit Sub
            End If
            Dim sHoras As String = dHoras.ToString(CultureInfo.InvariantCulture)

            ' With no grid row selected, a new tiempome row is inserted for the current partida.
            ' Otherwise the selected row is updated through its ident.
            If dgvTiemposMuertos.SelectedRows.Count = 0 Then

                If sTipoSistema = "AdminPAQ" Then
                    IClsManttoTablas.operacion("INSERT INTO tiempome (identpp,tipo,Fecha,Horas,Identtc) VALUES (" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & "," & If(bTiempoME = 1, "1", "2") & "," & dFechaOrden.ToString("{^yyyy/MM/dd}") & "," & sHoras & "," & iConceptoTM.ToString & ")")
                Else
                    IClsManttoTablas.operacion("INSERT INTO tiempome (identpp,tipo,Fecha,Horas,Identtc) VALUES (" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & "," & If(bTiempoME = 1, "1", "2") & "," & "'" & dFechaOrden.ToString("yyyyMMdd") & "'" & "," & sHoras & "," & iConceptoTM.ToString & ")")
                End If

            Else

                Dim iIdentTM As Integer
                iIdentTM = dgvTiemposMuertos.CurrentRow.Cells.Item("dgvident").Value

                If sTipoSistema = "AdminPAQ" Then
                    IClsManttoTablas.operacion("UPDATE tiempome SET Fecha=" + dFechaOrden.ToString("{^yyyy/MM/dd}") + ", Horas=" + sHoras + ", Identtc=" + iConceptoTM.ToString + " WHERE ident=" + iIdentTM.ToString)
                Else
                    IClsManttoTablas.operacion("UPDATE tiempome SET Fecha='" + dFechaOrden.ToString("yyyyMMdd") + "', Horas=" + sHoras + ", Identtc=" + iConceptoTM.ToString + " WHERE ident=" + iIdentTM.ToString)
                End If

            End If

            Dim dtstituposu As New DataTable

            ' The filter text depends on bTiempoME. Mode 1 gives "tipo = 1 and (tc.ctipodoc=70"
            ' and mode 0 gives "tipo = 2 and (tc.ctipodoc=72". The closing parenthesis is added
            ' after identpp, so both branches must keep the opening one.
            dtstituposu = ICLSDevuelveDts.DevuelveDTS("TM.Fecha, tm.Horas, tc.Descrip, tm.ident, tm.identpp, tm.identtc, tm.tipo", "tiempome tm inner join tblconceptostk tc on tm.identtc=tc.ident", " where tm.tipo = " & If(bTiempoME = 1, "1 and (tc.ctipodoc=70", "2 and (tc.ctipodoc=72") & " and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & ")", 2).Tables(0)

            dgvTiemposMuertos.DataSource = dtstituposu

            Dim iHorasTotalesTm As Double
            iHorasTotalesTm = ICLSDevuelveDts.DevuelveValor("sum(horas) as Horas", "tiempome tm", "Where tm.tipo = " & If(bTiempoME = 1, "1", "2") & " and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value, "D")
            txtTotalTME.Text = FormatNumber(iHorasTotalesTm, iDecimalesUnidades, TriState.True, TriState.False, TriState.True)
        End If

        ' The hours field is reset after every save attempt, whether or not anything was written.
        txtTiempoME.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Deleting needs a selected row and a Yes answer, with No as the default button. A negative
    ''' ident leaves without deleting.
    ''' </summary>
    Private Sub tstborrar_Click(sender As Object, e As EventArgs) Handles tstborrar.Click
        If dgvTiemposMuertos.SelectedRows.Count = 0 Then
            MessageBox.Show("Seleccione un tiempo muerto por favor!", "Atención")
            Exit Sub
        End If

        Dim iIdentTM As Integer = dgvTiemposMuertos.CurrentRow.Cells.Item("dgvident").Value

        If iIdentTM < 0 Then
            Exit Sub
        Else
            If MessageBox.Show("Desea eliminar el tiempo muerto?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                IClsManttoTablas.operacion("DELETE FROM tiempome" & " WHERE ident=" + iIdentTM.ToString)
                Dim dtstituposu As New DataTable
                dtstituposu = ICLSDevuelveDts.DevuelveDTS("TM.Fecha, tm.Horas, tc.Descrip, tm.ident, tm.identpp, tm.identtc, tm.tipo", "tiempome tm inner join tblconceptostk tc on tm.identtc=tc.ident", " where tm.tipo = " & If(bTiempoME = 1, "1 and (tc.ctipodoc=70", "2 and (tc.ctipodoc=72") & " and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & ")", 5).Tables(0)
                dgvTiemposMuertos.DataSource = dtstituposu

                ' The total is recomputed as in the opening handlers, with an empty sum shown as
                ' 0.00.
                Dim iHorasTotalesTm As String = ICLSDevuelveDts.DevuelveValor("sum(horas) as Horas", "tiempome tm", "Where tm.tipo = " & If(bTiempoME = 1, "1", "2") & " and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value, "I")
                If iHorasTotalesTm = "" Or iHorasTotalesTm = "NULL" Then
                    iHorasTotalesTm = "0.00"
                End If
                txtTotalTME.Text = FormatNumber(iHorasTotalesTm, iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.False)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub tstSalirTM_Click(sender As Object, e As EventArgs) Handles tstSalirTM.Click
        ' The comparison is textual, so "3.00" against "3" counts as a change. Only in downtime
        ' mode is the new total copied to txtTMuerto and saved through GuardaPlaneacion. Overtime
        ' totals are not written back here.
        If txtTotalTME.Text <> txtTMuerto.Text Then
            If bTiempoME = 1 Then
                txtTMuerto.Text = FormatNumber(txtTotalTME.Text, iDecimalesUnidades, TriState.True, TriState.False, TriState.True)
                GuardaPlaneacion()

            End If
        End If

        ' Closing the panel always re-enables the tabs and menu that inabilitaform locked.
        pnlTiemposMuertos.Visible = 0
        abilitaform()

    End Sub

    Private Sub txtTiempoME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTiempoME.KeyPress
        ' Keystrokes are passed through ICLSLlenaControl.numeros, which receives the event and the
        ' field.
        ICLSLlenaControl.numeros(e, txtTiempoME)
    End Sub

    ''' <summary>
    ''' Restores "0.00" when the field is left empty, so the save handler's "0.00" check and its
    ''' parsing see a number.
    ''' </summary>
    Private Sub txtTiempoME_LostFocus(sender As Object, e As EventArgs) Handles txtTiempoME.LostFocus
        If txtTiempoME.Text = "" Or txtTiempoME.Text = "NULL" Then
            txtTiempoME.Text = "0.00"
        End If
    End Sub

    ''' <summary>
    ''' Overtime counterpart of the downtime button. It needs a key of 2 and sets bTiempoME to 0, so
    ''' the later handlers use tipo 2 and concept type 72.
    ''' </summary>
    Private Sub cmdF3TE_Click(sender As Object, e As EventArgs) Handles cmdF3TE.Click
        Dim sKey As Byte
        If SelOrden() = True Then
            Exit Sub
        End If
        sKey = ValidaUsuario(Trim(mskAcceso.Text)) 'LLamada al metodo para validar el acceso 
        If sKey = 2 Then
            bTiempoME = 0
            inabilitaform()
            lblTituloTME.Text = "Tiempo Extra (Horas)"
            ICLSLlenaControl.llenaCombo(cboTiempoMuerto, "DESCRIP, ident", "tblconceptostk", " where ctipodoc=72 and clave='PNOP' order by Descrip asc")

            txtTiempoME.Text = "0.00"

            Dim dtstituposu As New DataTable

            dtstituposu = ICLSDevuelveDts.DevuelveDTS("TM.Fecha, tm.Horas, tc.Descrip, tm.ident, tm.identpp, tm.identtc, tm.tipo", "tiempome tm inner join tblconceptostk tc on tm.identtc=tc.ident", " where tm.tipo = 2 and (tc.ctipodoc=72 and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value & ")", 0).Tables(0)

            dgvTiemposMuertos.DataSource = dtstituposu


            Dim iHorasTotalesTm As String = ICLSDevuelveDts.DevuelveValor("sum(horas) as Horas", "tiempome tm", "Where tm.tipo = 2 and tm.identpp=" & grdPartidas.CurrentRow.Cells.Item("IDENT").Value, "I")

            If iHorasTotalesTm = "" Or iHorasTotalesTm = "NULL" Then
                iHorasTotalesTm = "0.00"
            End If

            txtTotalTME.Text = FormatNumber(iHorasTotalesTm, iDecimalesUnidades, TriState.False, TriState.True, TriState.False)

            pnlTiemposMuertos.Visible = 1

        End If

    End Sub

    ''' <summary>
    ''' Paired with abilitaform, which the panel's exit handler calls to undo this.
    ''' </summary>
    Private Sub inabilitaform()
        tabprincipal.Enabled = False
        pnlMenu.Enabled = False
    End Sub

    Private Sub abilitaform()
        tabprincipal.Enabled = True
        pnlMenu.Enabled = True
    End Sub

    Private Sub TxtRecursoHumano_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRecursoHumano.KeyPress
        ICLSLlenaControl.Enteros(e, TxtRecursoHumano)
    End Sub

    ''' <summary>
    ''' Rescales pieces per hour to the new headcount as PXHORA / txtRH * TxtRecursoHumano. For
    ''' example, PXHORA 120, txtRH 4 and headcount 6 give 180. The step is skipped when PXHORA or
    ''' txtRH is 0, which avoids dividing by zero.
    ''' </summary>
    Private Sub TxtRecursoHumano_TextChanged(sender As Object, e As EventArgs) Handles TxtRecursoHumano.TextChanged
        If TxtRecursoHumano.Text > "" Then
            If grdPartidas.CurrentRow.Cells.Item("PXHORA").Value <> 0 And txtRH.Text <> 0 Then
                txtpxHora.Text = (grdPartidas.CurrentRow.Cells.Item("PXHORA").Value / txtRH.Text) * TxtRecursoHumano.Text
            End If
        End If
    End Sub

    Private Sub Tstbitacora_Click(sender As Object, e As EventArgs) Handles Tstbitacora.Click
        FrmGen09.Show()
    End Sub

    Private Sub grdPartidas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPartidas.CellContentClick

    End Sub

    Private Sub tstFormatos_Click(sender As Object, e As EventArgs) Handles tstFormatos.Click

    End Sub

    Private Sub cboOrdenP_Click(sender As Object, e As EventArgs) Handles cboOrdenP.Click

    End Sub

    Private Sub cboOrdenP_LostFocus(sender As Object, e As EventArgs) Handles cboOrdenP.LostFocus

    End Sub

    Private Sub btnProd_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' The lookup columns, table and filter for production concepts (document type 2) are placed in
    ''' shared globals before BuscaF3 runs. GCondicion ends in a dangling "and ". The chosen code,
    ''' description and id are then read from FrmGen002_Busquedas.
    ''' </summary>
    Private Sub btnProd_Click_1(sender As Object, e As EventArgs) Handles btnProd.Click

        If sTipoSistema = "AdminPAQ" Then
            GCampo1 = "ccodigoc01"
            GCampo2 = "cnombrec01"
            GCampo3 = "cidconce01"
            Gtabla = "mgw10006"
            GCondicion = "WHERE ciddocum01=2 and "
        Else
            GCampo1 = "CCODIGOCONCEPTO"
            GCampo2 = "CNOMBRECONCEPTO"
            GCampo3 = "CIDCONCEPTODOCUMENTO"
            Gtabla = "admConceptos"
            GCondicion = "where CIDDOCUMENTODE=2 and "
        End If
        ICLSConfiguraControl.BuscaF3(txtCodConcep, 1, 0, Nothing)
        txtCodConcep.Text = FrmGen002_Busquedas.GCodigo
        txtDesConcep.Text = FrmGen002_Busquedas.GDescripcion
        sIdConcep = FrmGen002_Busquedas.Gidentificador
        If txtCodConcep.Text <> "" Then
            ' The orders background worker starts only when a concept code came back from the
            ' search. An empty result leaves it idle.
            bgwPedidos.RunWorkerAsync()
        End If

    End Sub

End Class
