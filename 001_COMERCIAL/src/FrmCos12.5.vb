' Prorates the amounts of the services ticked in dgvServicios over the products made in the month
' chosen in cmbMes, once for each checked entry of chkLisClasif. For each entry it queries the
' products tied to those services and costs each one from that month's production. It lays them
' out in dgvProrrateo as one block per service: a yellow header row, the product rows, then a
' blank row. A second pass turns each block into shares and amounts that add up to the service's
' importe, and guardar is then called with the month's last day and the entry. The method shares
' the fields iNumMes and iAnio with the rest of the class, and the grid's column names and indexes
' with guardar.
#Region "Imports"

Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports TreeListView
Imports Newtonsoft.Json
#End Region
Partial Public Class FrmCos12
    Inherits Form

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' First grid row of the block being totalled; set in the totals pass and read when that
        ' block's blank row is reached.
        Dim kop As Integer
        Try
            Dim servicio As String = Nothing
            Dim selecc As String = iCLSdevuelveDts.DevuelveValor("clave", "tblconceptostk", "WHERE ident=3 AND ctipodoc=1000", "S").Trim
            Dim dtosfact As DataTable = Nothing
            Dim NumMes As Integer
            ' The position in mes gives the month number. If cmbMes.Text matches no entry, iNumMes
            ' keeps whatever value it had before.
            For i As Integer = 0 To mes.Length - 1
                If mes(i) = cmbMes.Text Then
                    iNumMes = i + 1
                    Exit For
                End If
            Next
            NumMes = iNumMes
            ' For January the shared iAnio moves back one year before generaPeriodo runs. The date
            ' range below is built from nudAnio.
            If iNumMes = 1 Then
                iAnio -= 1
                NumMes = 12
                generaPeriodo()
            Else
            End If
            ' Only rows marked 1 in cSelecion are collected. Every such row needs fve > 0 and a
            ' non-empty cantidad, otherwise the run stops before any query.
            For k As Integer = 0 To dgvServicios.RowCount - 1
                If CDbl(dgvServicios.Item("cSelecion", k).Value) = 1 Then
                    ' And, not AndAlso, so both cells are always read, even when fve already
                    ' fails.
                    Dim VAL As Boolean = dgvServicios.Item("fve", k).Value > 0 And dgvServicios.Item("cantidad", k).Value <> ""
                    If VAL Then
                        servicio &= dgvServicios.Item("idservicio", k).Value.ToString & ","
                    Else
                        MsgBox("Favor de introducir la cantida a prorratear al servicio:" & dgvServicios.Item("servicio", k).Value)
                        Exit Sub
                    End If
                End If
            Next
            ' Drops the trailing comma, so "4,7," becomes "4,7" for the IN lists. If no row is
            ' selected, servicio is still Nothing, Substring throws, and the Catch shows the
            ' message.
            servicio = servicio.Substring(0, servicio.Length - 1)
            Dim fecha As Date
            ' The string is built day/month/year and parsed by CDate under the current culture, so
            ' it needs a culture that reads the day first.
            fecha = CDate("01" & "/" & iNumMes & "/" & nudAnio.Value)
            Dim llega As Date
            ' Last day of the month, e.g. 29 for February in a leap year, 30 for April. Together
            ' with fecha it bounds every period query below.
            llega = CDate(DateTime.DaysInMonth(Convert.ToInt32(nudAnio.Value), iNumMes) & "/" & iNumMes & "/" & nudAnio.Value)
            For j As Integer = 0 To chkLisClasif.Items.Count - 1
                ' Any state above Unchecked counts, so Indeterminate items are processed too.
                If chkLisClasif.GetItemCheckState(j) > 0 Then
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        ' Both queries return the same column order, which the row loop reads by
                        ' index: 4 product id, 5 factor, 6 service id. Ordering by idservicio
                        ' keeps each service's rows together, which the block building depends on.
                        dtosfact = iCLSdevuelveDts.DevuelveDTS("IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc))) ordprod,ccodigop01,M5.cnombrep01,ident,PP.idprodu01,factor,idservicio", "planea_produccion PP inner join mgw10008 M8 on PP.orden=M8.CFOLIO inner join mgw10005 M5 on PP.idprodu01=M5.CIDPRODU01 inner join tblfactorServ FS on PP.idprodu01=FS.idprodu01", "where seccion between 3 and 6 and M8.cfecha between '" & fecha.ToString("yyyy/MM/dd") & "' and '" & llega.ToString("yyyy/MM/dd") & "' and M8.CIDDOCUM02=2 and PP.tipodoc='P' and PP.padre='0' and FS.idservicio in(" & servicio & ") order by idservicio,orden", 5).Tables(0)
                    Else
                        ' Only this query filters by the checked classification value. Single
                        ' quotes in the value are doubled so they stay inside the SQL literal.
                        dtosfact = iCLSdevuelveDts.DevuelveDTS("CV.CVALORCLASIFICACION, CCODIGOPRODUCTO ccodigop01,CNOMBREPRODUCTO cnombrep01,0 ident,CC.idproducto,factor,idservicio", "tblfactorServ FS inner join tblcostoclasif CC on FS.idprodu01=CC.idproducto inner join admClasificacionesValores CV on CC.idvalorcla=CV.CIDVALORCLASIFICACION inner join admProductos M05 on M05.CIDPRODUCTO=CC.idproducto", "where CVALORCLASIFICACION='" & chkLisClasif.Items(j).ToString.Replace("'", "''") & "'and FS.idservicio in(" & servicio & ") order by idservicio").Tables(0)
                    End If
                    ' Cleared for each classification, so guardar sees only that entry's rows.
                    dgvProrrateo.Rows.Clear()
                    ' Service id of the open block; 0 means no block has been started yet.
                    Dim vservicio As Integer = 0
                    For ii As Integer = 0 To dtosfact.Rows.Count - 1
                        Dim servcosto As Double
                        servcosto = 0
                        Dim subcosto As Double
                        subcosto = 0
                        Dim kls As DataTable
                        ' Sums salida_act for the product's OP documents in the period, weighted
                        ' by the month's costoper column (e.g. costoper3 for March). The grouping
                        ' can return several rows, and they are all added into subcosto.
                        kls = iCLSdevuelveDts.DevuelveDTS("costoper" & iNumMes & "* sum(salida_act), EP1.idprodu01", "estruc_producto EP1, estruc_producto EP2 inner join planea_produccion PP On EP2.idprodu01=PP.idprodu01 inner join transacciodocto TD On (PP.orden=TD.folio And TD.concep=PP.tipodoc And TD.serie=PP.SERIEDOC) inner join tblcostoclasif CC On PP.idprodu01=CC.idproducto", "where EP2.padre=EP1.codigo And PP.padre=EP1.codigo And EP1.idprodu01=" & dtosfact(ii)(4) & " And EP1.padre='0' and concep='OP' and convert(date,fecha,103)  between '" & fecha.ToString("yyyy-MM-dd") & "' and '" & llega.ToString("yyyy-MM-dd") & "' group by costoper" & iNumMes & ",EP1.idprodu01").Tables(0)
                        For iaa As Integer = 0 To kls.Rows.Count - 1
                            subcosto += CDbl(kls(iaa)(0))
                        Next
                        ' Units produced (ent_prod) by the product's top-level OP documents in the
                        ' same period.
                        Dim po As Double = iCLSdevuelveDts.DevuelveValor("sum(ent_prod),idprodu01", "transacciodocto TD inner join planea_produccion PP on (TD.folio=PP.orden and TD.concep=PP.tipodoc and TD.serie=PP.SERIEDOC)", "where idprodu01=" & dtosfact(ii)(4) & " and padre='0' and  concep='OP' and convert(date,fecha,103)  between '" & fecha.ToString("yyyy-MM-dd") & "' and '" & llega.ToString("yyyy-MM-dd") & "' group by idprodu01", "I")
                        Dim unit As Double
                        If po > 0 Then
                            unit = subcosto / po
                        Else
                            unit = 0
                        End If
                        ' A product is listed only when output, cost and unit cost are all
                        ' positive. With subcosto 1000 and po 10, unit is 100 and subcosto becomes
                        ' 100 / 10 = 10. So the third column holds subcosto divided by po squared.
                        If po > 0 And subcosto > 0 And unit > 0 Then
                            subcosto = unit / po
                            If vservicio <> dtosfact(ii)(6) Then
                                ' A blank row closes the previous service's block and names the
                                ' next one (Servicio1); the header keeps the service's code for guardar.
                                If vservicio <> 0 Then dgvProrrateo.Rows.Add("", "")
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    dgvProrrateo.Rows.Add(iCLSdevuelveDts.DevuelveValor("CCODIGOP01", "mgw10005", "where CIDPRODU01=" & dtosfact(ii)(6), "S").Trim(), iCLSdevuelveDts.DevuelveValor("CNOMBREP01", "mgw10005", "where CIDPRODU01=" & dtosfact(ii)(6), "S").Trim())
                                Else
                                    dgvProrrateo.Rows.Add(iCLSdevuelveDts.DevuelveValor("CCODIGOPRODUCTO", "admProductos", "where CIDPRODUCTO=" & dtosfact(ii)(6), "S").Trim(), iCLSdevuelveDts.DevuelveValor("CNOMBREPRODUCTO", "admProductos", "where CIDPRODUCTO=" & dtosfact(ii)(6), "S").Trim())
                                End If
                                vservicio = dtosfact(ii)(6)
                                dgvProrrateo.Rows.Item(dgvProrrateo.RowCount - 1).DefaultCellStyle.BackColor = Color.Yellow
                                ' The header copies its name into Servicio and its code into
                                ' column 19, so the rows below can inherit them.
                                dgvProrrateo.Item("Servicio", dgvProrrateo.RowCount - 1).Value = dgvProrrateo.Item(1, dgvProrrateo.RowCount - 1).Value
                                dgvProrrateo.Item(19, dgvProrrateo.RowCount - 1).Value = dgvProrrateo.Item(0, dgvProrrateo.RowCount - 1).Value
                                If dgvProrrateo.RowCount > 1 Then dgvProrrateo.Item("Servicio1", dgvProrrateo.RowCount - 2).Value = dgvProrrateo.Item(1, dgvProrrateo.RowCount - 1).Value
                            End If
                            ' The row also carries its service (the name from the row above and
                            ' the id) and, for guardar, its code.
                            dgvProrrateo.Rows.Add(dtosfact(ii)(0).ToString.Trim, dtosfact(ii)(1).ToString.Trim, dtosfact(ii)(2).ToString.Trim, FormatNumber(subcosto, OdbConnection.iDecimalesUnidades, TriState.False, TriState.UseDefault), FormatNumber(po, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.False, TriState.True), FormatNumber(unit, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.True, TriState.True), FormatNumber(dtosfact(ii)(5).ToString.Trim, OdbConnection.iDecimalesUnidades, TriState.False, TriState.UseDefault, TriState.UseDefault), FormatNumber(po * dtosfact(ii)(5).ToString.Trim, OdbConnection.iDecimalesUnidades, TriState.True, TriState.True, TriState.False), Nothing, Nothing, dgvProrrateo.Item("Servicio", dgvProrrateo.RowCount - 1).Value, dtosfact(ii)(6))
                            ' Column 18 keeps the product code.
                            dgvProrrateo.Item(18, dgvProrrateo.RowCount - 1).Value = dtosfact(ii)(1).ToString.Trim
                        End If
                    Next
                    ' An empty grid means no product passed the filter for this classification.
                    If dgvProrrateo.RowCount > 0 Then
                        ' This closing blank row makes the totals pass process the last block as
                        ' well.
                        dgvProrrateo.Rows.Add("", "")
                        dgvProrrateo.Rows.Item(dgvProrrateo.RowCount - 1).DefaultCellStyle.BackColor = Color.Yellow
                        Dim sumas, sumaf, sumaFact, sumasServ, sumasS As Double
                        sumas = 0
                        sumaf = 0
                        sumaFact = 0
                        sumasServ = 0
                        sumasS = 0
                        For k As Integer = 0 To dgvServicios.RowCount - 1
                            ' Row 0 is always a header, so this looks up the importe of the first
                            ' service.
                            If dgvProrrateo.Item("Servicio", 0).Value.ToString.Trim = dgvServicios.Item("servicio", k).Value.ToString.Trim Then
                                sumasS = dgvServicios.Item("importe", k).Value
                                Exit For
                            End If
                        Next
                        ' Shares and amounts are written at each block end, a blank row. kop..i-1
                        ' are the rows of that block.
                        For i As Integer = 0 To dgvProrrateo.RowCount - 1
                            ' A blank or unset Servicio marks a block end. The header rows carry a
                            ' Servicio, so they take the other branch.
                            If dgvProrrateo.Item("Servicio", i).Value = "" Then
                                If i > 0 Then
                                    dgvProrrateo.Item("sumas", i).Value = FormatNumber(sumas, OdbConnection.iDecimalesUnidades, TriState.False, TriState.UseDefault, TriState.UseDefault)
                                    dgvProrrateo.Item("sumaf", i).Value = FormatNumber(sumaf, OdbConnection.iDecimalesUnidades, TriState.True, TriState.False, TriState.False)
                                    For ilp As Integer = kop To i - 1
                                        ' Each row's share is its sUnitario divided by the block's
                                        ' sum, and its amount is that share times the importe.
                                        ' With 30, 20 and 50 and an importe of 1000, this gives
                                        ' 0.3, 0.2 and 0.5, and amounts of 300, 200 and 500.
                                        dgvProrrateo.Item("subtotal", ilp).Value = FormatNumber(dgvProrrateo.Item("sUnitario", ilp).Value / sumaf, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.False)
                                        dgvProrrateo.Item("Total", ilp).Value = FormatNumber(dgvProrrateo.Item("subtotal", ilp).Value * sumasS, OdbConnection.iDecimalesUnidades, TriState.True, TriState.True, TriState.UseDefault)
                                        sumaFact += dgvProrrateo.Item("subtotal", ilp).Value
                                        sumasServ += dgvProrrateo.Item("Total", ilp).Value
                                    Next
                                    ' Rounding can leave the shares off from 1 (three equal rows
                                    ' at two decimals give 0.99). The difference is put on the
                                    ' block's last row, and sumaFact is brought to exactly 1.
                                    If sumaFact < 1 Then
                                        dgvProrrateo.Item("subtotal", i - 1).Value = FormatNumber(dgvProrrateo.Item("subtotal", i - 1).Value + (1 - sumaFact), OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.False, TriState.True)
                                        sumaFact += 1 - sumaFact
                                    ElseIf sumaFact > 1 Then
                                        dgvProrrateo.Item("subtotal", i - 1).Value = FormatNumber(dgvProrrateo.Item("subtotal", i - 1).Value - (sumaFact - 1), OdbConnection.iDecimalesUnidades, TriState.False, TriState.False, TriState.False)
                                        sumaFact -= sumaFact - 1
                                    End If
                                    ' In the same way, the last row absorbs any gap between the
                                    ' summed amounts and the importe. sumasServ itself is not
                                    ' changed.
                                    If sumasServ < sumasS Then
                                        dgvProrrateo.Item("Total", i - 1).Value = FormatNumber(dgvProrrateo.Item("Total", i - 1).Value + (sumasS - sumasServ), OdbConnection.iDecimalesUnidades, TriState.False, TriState.True, TriState.True)
                                    ElseIf sumasServ > sumasS Then
                                        dgvProrrateo.Item("Total", i - 1).Value = FormatNumber(dgvProrrateo.Item("Total", i - 1).Value - (sumasServ - sumasS), OdbConnection.iDecimalesUnidades, TriState.True, TriState.False, TriState.True)
                                    End If
                                    ' What the service adds to each unit produced, which guardar saves as costonue.
                                    For ilp As Integer = kop To i - 1
                                        dgvProrrateo.Item("Costo Un.", ilp).Value = FormatNumber(dgvProrrateo.Item("Total", ilp).Value / dgvProrrateo.Item("Cantidad", ilp).Value, OdbConnection.iDecimalesUnidades)
                                    Next
                                    dgvProrrateo.Item("sumaFact", i).Value = FormatNumber(sumaFact, OdbConnection.iDecimalesUnidades, TriState.False, TriState.False, TriState.True)
                                    ' The sums are compared before any adjustment. So when they
                                    ' match, the total goes in sumasS; otherwise the importe goes
                                    ' in FVE.
                                    If sumasServ = sumasS Then
                                        dgvProrrateo.Item("sumasS", i).Value = FormatNumber(sumasServ, OdbConnection.iDecimalesUnidades, TriState.True, TriState.True, TriState.False)
                                    Else
                                        dgvProrrateo.Item("FVE", i).Value = FormatNumber(sumasS, OdbConnection.iDecimalesUnidades, TriState.False, TriState.False, TriState.False)
                                    End If
                                    ' Servicio1 on this blank row names the next block's service,
                                    ' so its importe is loaded for that block. On the final blank
                                    ' row it is empty, and sumasS stays as it is.
                                    For k As Integer = 0 To dgvServicios.RowCount - 1
                                        If dgvProrrateo.Item("Servicio1", i).Value IsNot Nothing Then
                                            If dgvProrrateo.Item("Servicio1", i).Value.ToString.Trim = dgvServicios.Item("servicio", k).Value.ToString.Trim Then
                                                sumasS = dgvServicios.Item("importe", k).Value
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    ' Resetting sumaf to 0 lets the next row with a non-zero
                                    ' sUnitario become the new kop.
                                    sumas = 0
                                    sumaf = 0
                                    sumaFact = 0
                                    sumasServ = 0
                                End If
                            Else
                                ' A row whose sUnitario is empty adds 0, so sumaf stays 0. kop
                                ' therefore keeps moving until the first row that adds a non-zero
                                ' amount, which leaves the header outside kop..i-1.
                                If sumaf = 0 Then
                                    kop = i
                                End If
                                sumas += dgvProrrateo.Item("sUnitario", i).Value
                                sumaf += dgvProrrateo.Item("sUnitario", i).Value
                            End If
                        Next
                        dgvProrrateo.PerformLayout()
                        ' Called once per processed classification, with the period end and the
                        ' list item.
                        Call guardar(llega, chkLisClasif.Items(j))
                    Else
                        MsgBox("No hay periodo de calculo del mes solicitado")
                    End If
                End If
            Next
            ' Shown after the loop, even when some classifications found no rows.
            MsgBox("El proceso concluyo de forma satisfactoria", 0, Nothing)
        Catch ex As Exception
            ' Any failure, including a query error or a non-numeric cell, ends the whole run and
            ' shows only the message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
