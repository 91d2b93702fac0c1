' Loads production-planning rows into the caller's table for a progress chart, using the radio
' button the user has checked: a range of orders, a product-code range within a month, or a
' process range within a month. Every branch builds two SQL dialects, chosen by
' OdbConnection.sTipoSistema: IIF with brace date literals for "AdminPAQ", and CASE with
' 'yyyymmdd' strings for any other system. The product and process modes run two queries, merge
' them and sort them by orden. The process mode also fills dgvProceso with process names and
' colours from arrColor. The form fields iInicio, iFinal and arrColor must be set before the call.
Imports System.Data.SqlClient

Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' dtGrafica is ByRef, so the caller receives whichever table the chosen branch builds. If no
    ''' radio button is checked, the caller's table is left untouched. The first selected column is
    ''' a composed label, orden+folio, "-&gt;", tipodoc, with "_"+seriedoc added when a series
    ''' exists. For example, orden 15, folio "A", tipodoc "OP" and an empty series give
    ''' "15A-&gt;OP", because LTRIM strips the padding that STR adds.
    ''' </summary>
    Private Sub porcentajeAvance(ByRef dtGrafica As DataTable)

        ' Holds the column name that the "between" filters use. Each branch sets it differently.
        Dim strFiltro As String = Nothing

        If rdbOrdProd.Checked = True Then

            strFiltro = "orden"

            ' When both bounds are equal, the typed text is matched against the composed label
            ' rather than a numeric range. The user must therefore type the label exactly, as in
            ' "15A->OP". Single quotes are doubled so the text stays inside the SQL literal.
            If txtOrdIni.Text = txtOrdFin.Text Then

                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    dtGrafica = iclsDevuelveDts.DevuelveDTS("IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01", "where seccion<=2 and IIF((seriedoc='' or seriedoc=NULL),RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)))='" & txtOrdIni.Text.Replace("'", "''") & "' order by orden,folio,sufijo", 0).Tables(0)
                Else
                    dtGrafica = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO", "where seccion<=2 and CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END ='" & txtOrdIni.Text.Replace("'", "''") & "' order by orden,folio,sufijo", 2).Tables(0)

                End If


            Else


                ' Range case. iInicio and iFinal are concatenated without quotes here, so orden is
                ' compared as a number.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    dtGrafica = iclsDevuelveDts.DevuelveDTS("IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01", "where seccion<=2 and " & strFiltro & " between " & iInicio & " and " & iFinal & " order by orden,folio,sufijo", 0).Tables(0)
                Else
                    dtGrafica = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO", "where seccion<=2 and " & strFiltro & " between " & iInicio & " and " & iFinal & " order by orden,folio,sufijo", 5).Tables(0)

                End If


            End If

        ElseIf rdbProd.Checked Then

            Dim strMonth As String

            ' Builds a two-digit month from the zero-based combo index. Since + binds tighter than
            ' &, index 2 yields "0" & 3 = "03", while index 10 yields "11".
            If cmbMes2.SelectedIndex + 1 < 10 Then
                strMonth = "0" & cmbMes2.SelectedIndex + 1
            Else
                strMonth = cmbMes2.SelectedIndex + 1
            End If

            ' Product codes live in differently named columns on each system, so the filter column
            ' is chosen here.
            strFiltro = IIf(OdbConnection.sTipoSistema = "AdminPAQ", "ccodigop01", "ccodigoproducto")
            Dim dtmaster As DataTable
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                ' First source: planning rows of tipodoc 'P' joined to documents whose CFECHA
                ' falls inside the selected month. The upper bound comes from Date.DaysInMonth, so
                ' February ends on day 28 or 29 depending on the year.
                dtGrafica = iclsDevuelveDts.DevuelveDTS("IIF((seriedoc='' or seriedoc=NULL),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01 inner join mgw10008 M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where seccion<=2 and M08.CIDDOCUM02=2 and CFECHA between {^" & nudAnio2.Value & "/" & strMonth & "/01} and {^" & nudAnio2.Value & "/" & strMonth & "/" & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "} and " & strFiltro & " between '" & txtProdIni.Text.Replace("'", "''") & "' and '" & txtProdFin.Text.Replace("'", "''") & "' order by orden,pp.folio,sufijo", 0).Tables(0)

                ' Second source: rows of tipodoc 'OP' joined to transacciodocto with concept 'OP'.
                ' Their fecha is stored as text and converted with CTOD before the month
                ' comparison.
                dtmaster = iclsDevuelveDts.DevuelveDTS("IIF((seriedoc='' or seriedoc=NULL),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01 inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where seccion<=2 and TD.concep='OP' and  CTOD(TD.fecha) between {^" & nudAnio2.Value & "/" & strMonth & "/01} and {^" & nudAnio2.Value & "/" & strMonth & "/" & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "} and " & strFiltro & " between '" & txtProdIni.Text.Replace("'", "''") & "' and '" & txtProdFin.Text.Replace("'", "''") & "' order by orden,pp.folio,sufijo", 0).Tables(0)
            Else
                ' Dates are compared as 'yyyymmdd' strings here. For example, month index 2 gives
                ' the bounds '<year>0301' and '<year>0331'.
                dtGrafica = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO inner join admDocumentos M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where seccion<=2 and M08.CIDDOCUMENTODE=2 and CFECHA between '" & nudAnio2.Value & strMonth & "01' and '" & nudAnio2.Value & strMonth & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "' and " & strFiltro & " between '" & txtProdIni.Text.Replace("'", "''") & "' and '" & txtProdFin.Text.Replace("'", "''") & "' order by orden,pp.folio,sufijo", 0).Tables(0)

                ' CONVERT style 103 reads TD.fecha as dd/mm/yyyy text, so it can be compared with
                ' the 'yyyymmdd' bounds.
                dtmaster = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where seccion<=2 and TD.concep='OP' and  CONVERT(date,TD.fecha,103) between '" & nudAnio2.Value & strMonth & "01' and '" & nudAnio2.Value & strMonth & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "' and " & strFiltro & " between '" & txtProdIni.Text.Replace("'", "''") & "' and '" & txtProdFin.Text.Replace("'", "''") & "' order by orden,pp.folio,sufijo", 3).Tables(0)
            End If


            ' Appends the 'OP' rows to the 'P' rows. Both queries select the same column list,
            ' including the trailing orden, so the rows line up.
            dtGrafica.Merge(dtmaster)

            ' Merge leaves the 'OP' rows after the 'P' rows, so the combined table is re-sorted by
            ' orden. ToTable returns a new table in that order, and assigning it to the ByRef
            ' parameter hands the sorted copy to the caller.
            dtGrafica.DefaultView.Sort = "orden asc"
            dtGrafica = dtGrafica.DefaultView.ToTable()


        ElseIf rdbProc.Checked Then

            Dim strMonth As String

            If cmbMes2.SelectedIndex + 1 < 10 Then
                strMonth = "0" & cmbMes2.SelectedIndex + 1
            Else
                strMonth = cmbMes2.SelectedIndex + 1
            End If

            Dim dtmaster, dtProc As DataTable

            ' Process mode filters both the planning queries and the process list below on
            ' id_pross within iInicio..iFinal.
            strFiltro = "id_pross"

            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                ' In this mode iInicio and iFinal are wrapped in quotes, so id_pross is compared
                ' as a string rather than numerically.
                dtGrafica = iclsDevuelveDts.DevuelveDTS("IIF((seriedoc='' or seriedoc=NULL),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01 inner join mgw10008 M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where seccion<=2 and M08.CIDDOCUM02=2 and CFECHA between {^" & nudAnio2.Value & "/" & strMonth & "/01} and {^" & nudAnio2.Value & "/" & strMonth & "/" & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "} and " & strFiltro & " between '" & iInicio & "' and '" & iFinal & "' order by orden,pp.folio,sufijo", 0).Tables(0)

                dtmaster = iclsDevuelveDts.DevuelveDTS("IIF((seriedoc='' or seriedoc=NULL),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc))),M05.CCODIGOP01,M05.CNOMBREP01,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join mgw10005 M05 on PP.idprodu01=M05.CIDPRODU01 inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where seccion<=2 and TD.concep='OP' and  CTOD(fecha) between {^" & nudAnio2.Value & "/" & strMonth & "/01} and {^" & nudAnio2.Value & "/" & strMonth & "/" & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "} and " & strFiltro & " between '" & iInicio & "' and '" & iFinal & "' order by orden,pp.folio,sufijo", 0).Tables(0)
            Else
                dtGrafica = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO inner join admDocumentos M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where seccion<=2 and M08.CIDDOCUMENTODE=2 and CFECHA between '" & nudAnio2.Value & strMonth & "01' and '" & nudAnio2.Value & strMonth & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "' and " & strFiltro & " between '" & iInicio & "' and '" & iFinal & "' order by orden,pp.folio,sufijo", 19).Tables(0)

                dtmaster = iclsDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END,M05.CCODIGOPRODUCTO,M05.CNOMBREPRODUCTO,PR.nombre,cantidad cantidad,ent_prod entregas,orden", "planea_produccion PP inner join procesos PR on PP.proceso=PR.clave inner join admProductos M05 on PP.idprodu01=M05.CIDPRODUCTO inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where seccion<=2 and TD.concep='OP' and  CONVERT(date,TD.fecha,103) between '" & nudAnio2.Value & strMonth & "01' and '" & nudAnio2.Value & strMonth & Date.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "' and " & strFiltro & " between '" & iInicio & "' and '" & iFinal & "' order by orden,pp.folio,sufijo", 2).Tables(0)
            End If

            dtGrafica.Merge(dtmaster)
            dtGrafica.DefaultView.Sort = "orden asc"
            dtGrafica = dtGrafica.DefaultView.ToTable()

            dgvProceso.Rows.Clear()


            ' Fetches the names of the processes in the same range. Each one becomes a row in the
            ' legend grid.
            dtProc = iclsDevuelveDts.DevuelveDTS("nombre", "procesos", "where " & strFiltro & " between '" & iInicio & "' and '" & iFinal & "'", 0).Tables(0)
            dgvProceso.Rows.Clear()

            ' Each process gets the colour at the same index in arrColor, so the legend order
            ' follows the order of the names in dtProc. Rows.Count - 2 addresses the row that was
            ' just added when the grid keeps its empty new-row last.
            For i = 0 To dtProc.Rows.Count - 1
                dgvProceso.Rows.Add("", dtProc.AsEnumerable(i).Item(0))
                dgvProceso.Item(0, dgvProceso.Rows.Count - 2).Style.BackColor = arrColor(i)
            Next
            ' Moves the current cell to the name column of the first process row.
            dgvProceso.CurrentCell = dgvProceso.Rows(0).Cells(1)

        End If

    End Sub

End Class
