' Drives a filter-then-chart report screen: three radio buttons choose whether the range comes
' from production orders, products or processes, and each click enables the matching text boxes
' and lookup buttons. The process lookups fill the range bounds and keep the chosen identifiers in
' iInicio and iFinal. The final lookup lists only processes whose code is at or after the initial
' one's, so the initial process must be picked first. The accept button checks the active range,
' swaps the filter panel for the chart panel, runs the report routine chosen by the sTipo field
' and copies the rows, with a delivered percentage, into DtsReportes. Every handler here first
' forces a garbage collection.
Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the process lookup for the initial ("inicio") or final bound; any other sTipo value is
    ''' treated as the final bound, and errors are only shown in a message box.
    ''' </summary>
    Private Sub catProceso(ByVal sTipo As String)
        Call limpiaMemoria()
        Try
            Dim dtsProcesos As DataTable
            If sTipo = "inicio" Then
                ' The three columns are aliased as codigo, descripcion and identificador, and the
                ' selected values are later read back as GCodigo, GDescripcion and Gidentificador.
                dtsProcesos = iclsDevuelveDts.DevuelveDTS("clave codigo,nombre descripcion,id_pross identificador", "procesos", "order by clave").Tables(0)
            Else
                If txtProcIni.Text = "" Then
                    MsgBox("Debe de introducir el código del proceso inical")
                    Exit Sub
                End If

                ' txtClaveProceso holds the code saved by the initial lookup, so the final list
                ' starts at that code; quotes are doubled so a quote inside the code stays inside
                ' the SQL literal.
                dtsProcesos = iclsDevuelveDts.DevuelveDTS("clave codigo,nombre descripcion,id_pross identificador", "procesos", "where clave >='" & txtClaveProceso.Text.Replace("'", "''") & "' order by clave").Tables(0)
            End If

            ' sTextoF3 receives the box's current text before BuscaF3 runs, and the second
            ' argument differs between the two boxes (1 for initial, 2 for final).
            If sTipo = "inicio" Then
                OdbConnection.sTextoF3 = txtProcIni.Text
                ICLSConfiguraControl.BuscaF3(txtProcIni, 1, 1, dtsProcesos)
            Else
                OdbConnection.sTextoF3 = txtProcFin.Text
                ICLSConfiguraControl.BuscaF3(txtProcFin, 2, 1, dtsProcesos)
            End If

            ' sTextoF3 is cleared after the search. The picked values are copied back, and an
            ' identifier is stored only when the description is non-empty, so an empty pick keeps
            ' the earlier iInicio or iFinal.
            If sTipo = "inicio" Then
                OdbConnection.sTextoF3 = ""
                txtProcIni.Text = FrmGen002_Busquedas.GDescripcion
                txtClaveProceso.Text = FrmGen002_Busquedas.GCodigo
                If txtProcIni.Text <> "" Then
                    iInicio = FrmGen002_Busquedas.Gidentificador
                End If
            Else
                OdbConnection.sTextoF3 = ""
                txtProcFin.Text = FrmGen002_Busquedas.GDescripcion
                If txtProcFin.Text <> "" Then
                    iFinal = FrmGen002_Busquedas.Gidentificador
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Forces a full collection and then blocks until pending finalizers have run.
    ''' </summary>
    Private Sub limpiaMemoria()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' Both order buttons share one routine and differ only in the "inicio"/"fin" argument.
    ''' </summary>
    Private Sub btnOrdIni_Click(sender As Object, e As EventArgs) Handles btnOrdIni.Click
        Call limpiaMemoria()
        catOrden("inicio")
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles btnOrdFin.Click
        Call limpiaMemoria()
        catOrden("fin")
    End Sub

    Private Sub RadioButton2_CheckedChanged_1(sender As Object, e As EventArgs) Handles rdbOrdProd.CheckedChanged
        Call limpiaMemoria()
    End Sub

    ''' <summary>
    ''' Each filter radio sets all three Checked flags explicitly, then the Enabled state of all six
    ''' text boxes and all six lookup buttons.
    ''' </summary>
    Private Sub rdbOrdProd_Click(sender As Object, e As EventArgs) Handles rdbOrdProd.Click
        Call limpiaMemoria()
        rdbOrdProd.Checked = vbTrue
        rdbProd.Checked = vbFalse
        rdbProc.Checked = vbFalse

        txtOrdIni.Enabled = vbTrue
        txtOrdFin.Enabled = vbFalse
        txtProdIni.Enabled = vbFalse
        txtProdFin.Enabled = vbFalse
        txtProcIni.Enabled = vbFalse
        txtProcFin.Enabled = vbFalse
        btnOrdIni.Enabled = vbTrue
        btnOrdFin.Enabled = vbTrue
        btnProdIni.Enabled = vbFalse
        btnProdFin.Enabled = vbFalse
        btnProcIni.Enabled = vbFalse
        btnProcFin.Enabled = vbFalse
    End Sub

    ''' <summary>
    ''' Product mode enables both process boxes but neither process button.
    ''' </summary>
    Private Sub rdbProd_Click(sender As Object, e As EventArgs) Handles rdbProd.Click
        Call limpiaMemoria()
        rdbOrdProd.Checked = vbFalse
        rdbProd.Checked = vbTrue
        rdbProc.Checked = vbFalse

        txtOrdIni.Enabled = vbTrue
        txtOrdFin.Enabled = vbTrue
        txtProdIni.Enabled = vbFalse
        txtProdFin.Enabled = vbTrue
        txtProcIni.Enabled = vbTrue
        txtProcFin.Enabled = vbTrue
        btnOrdIni.Enabled = vbTrue
        btnOrdFin.Enabled = vbTrue
        btnProdIni.Enabled = vbTrue
        btnProdFin.Enabled = vbTrue
        btnProcIni.Enabled = vbFalse
        btnProcFin.Enabled = vbFalse
    End Sub

    ''' <summary>
    ''' Process mode disables only the initial-order box and button.
    ''' </summary>
    Private Sub rdbProc_Click(sender As Object, e As EventArgs) Handles rdbProc.Click
        Call limpiaMemoria()
        rdbOrdProd.Checked = vbFalse
        rdbProd.Checked = vbFalse
        rdbProc.Checked = vbTrue

        txtOrdIni.Enabled = vbFalse
        txtOrdFin.Enabled = vbTrue
        txtProdIni.Enabled = vbTrue
        txtProdFin.Enabled = vbTrue
        txtProcIni.Enabled = vbTrue
        txtProcFin.Enabled = vbTrue
        btnOrdIni.Enabled = vbFalse
        btnOrdFin.Enabled = vbTrue
        btnProdIni.Enabled = vbTrue
        btnProdFin.Enabled = vbTrue
        btnProcIni.Enabled = vbTrue
        btnProcFin.Enabled = vbTrue
    End Sub

    ''' <summary>
    ''' Checks the range for whichever radio is checked, then builds the chart; any exception,
    ''' including a failed parse, ends in the message box.
    ''' </summary>
    Private Sub tsbaceptar_Click(sender As Object, e As EventArgs) Handles tsbaceptar.Click
        Call limpiaMemoria()
        Try
            Dim dtsReporte As DataTable

            If rdbOrdProd.Checked = vbTrue Then
                'SI EL FILTRO ES DE ORDEN DE PRODUCCION
                If txtOrdIni.Text = "" Or txtOrdFin.Text = "" Then
                    MsgBox("Es necesario tener la información de la orden de producción inicial y final")
                    Exit Sub
                End If

                ' The clave read from tblconceptostk (ident=3, ctipodoc=1000) is removed from both
                ' texts before the number is parsed.
                Dim sIni As String = txtOrdIni.Text.Replace(iclsDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S"), "")
                Dim sFin As String = txtOrdFin.Text.Replace(iclsDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S"), "")
                ' Only the number before the first "-" is compared: "12-1" against "9-4" gives 12
                ' > 9 and is rejected. A text with no "-" makes Substring throw, which is caught
                ' below.
                If CInt(sIni.Substring(0, sIni.IndexOf("-"))) > CInt(sFin.Substring(0, sFin.IndexOf("-"))) Then
                    MsgBox("Rango invalido de Órdenes de producción")
                    Exit Sub
                End If
            Else
                'SI EL FILTRO ES DE PRODUCTO O PROCESO
                If rdbProd.Checked = vbTrue Then
                    If txtProdIni.Text = "" Or txtProdFin.Text = "" Then
                        MsgBox("Es necesario tener la información del producto inicial y final")
                        Exit Sub
                    End If

                    ' Product bounds are compared as strings, not as numbers.
                    If txtProdIni.Text > txtProdFin.Text Then
                        MsgBox("Rango invalido de Órdenes de producción")
                        Exit Sub
                    End If
                Else
                    ' Process mode only requires both bounds to be non-empty.
                    If txtProcIni.Text = "" Or txtProcFin.Text = "" Then
                        MsgBox("Es necesario tener la información del proceso inicial y final")
                        Exit Sub
                    End If
                End If
            End If
            dtsReporte = Nothing

            pnlFiltro.Visible = vbFalse
            pnlGrafico.Location = New Point(3, 1)
            pnlGrafico.Visible = vbTrue
            pnlMenu.Enabled = vbTrue

            ' The sTipo field picks the title and the routine that receives dtsReporte; the grid
            ' is filled only if dtsReporte is no longer Nothing afterwards.
            If sTipo = "Consumos" Then
                lblTitulo.Text = "Total de consumos del mes de " & cmbMes2.Text & " del año " & nudAnio2.Value
                dgvProceso.Visible = vbFalse
                Call consumos(dtsReporte)
            ElseIf sTipo = "Entregas" Then
                lblTitulo.Text = "Total de entregas del mes de " & cmbMes2.Text & " del año " & nudAnio2.Value
            ElseIf sTipo = "Avance" Then
                lblTitulo.Text = "Avance de las Órdenes de producción del mes de " & cmbMes2.Text & " del año " & nudAnio2.Value
                dgvProceso.Visible = vbTrue
                Call porcentajeAvance(dtsReporte)
            End If

            ' Earlier results are cleared so each run shows only the new rows.
            DtsReportes.Clear()

            If dtsReporte Is Nothing = vbFalse Then
                For i = 0 To dtsReporte.Rows.Count - 1
                    ' Percentage delivered, rounded to two places: entregas 45 of cantidad 60
                    ' gives 75. This is Double division, so a zero cantidad yields infinity or NaN
                    ' rather than an exception.
                    Dim dEntregas As Double = Math.Round(CDbl(dtsReporte(i)("entregas").ToString.Trim) * 100 / CDbl(dtsReporte(i)("cantidad").ToString.Trim), 2)
                    Dim iOrden As String = dtsReporte(i)(0).ToString.Trim
                    ' The order key is trimmed and columns 1 to 3 are passed as they are. The
                    ' percent is formatted with two decimals, a leading zero and digit grouping,
                    ' and negatives keep the minus sign instead of parentheses.
                    DtsReportes.Data.AddDataRow(iOrden, dtsReporte(i)(1), dtsReporte(i)(2), dtsReporte(i)(3), "", FormatNumber(dEntregas, 2, TriState.True, TriState.False, TriState.True), dtsReporte(i)("cantidad"), "")
                Next

                dgvGrafico.Refresh()

                ' The first cell is selected only when rows exist, since indexing row 0 of an
                ' empty grid would throw.
                If dgvGrafico.Rows.Count > 0 Then
                    dgvGrafico.CurrentCell = dgvGrafico.Rows(0).Cells(0)
                End If

            Else
                MsgBox("No hay elementos para desplegar, inténtelo con otros parametros", MsgBoxStyle.MsgBoxHelp)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
