' Builds a monthly report grid and chart of consumption totals and colors each grid cell by
' process or by a picked color. consumos queries the units total for one document type in the
' selected month and year, using the AdminPAQ table layout or the adm table layout depending on
' OdbConnection.sTipoSistema. The consumption and delivery radio buttons set sTipo before calling
' filtro, and the cell painter reads sTipo to choose colors. Text comparison makes every string
' equality check here case-insensitive.
Option Compare Text

Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values are used as column positions, both in the grid and in the bound data row, so their
    ''' order must match the column order.
    ''' </summary>
    Private Enum Columns
        ordpro
        codigo
        producto
        proceso
        avance
        cantidad
        entregado
        estatus
    End Enum

    ''' <summary>
    ''' Column positions in dgvProceso, whose row order lines up with arrColor.
    ''' </summary>
    Private Enum ColumnsProc
        colo
        proceso
    End Enum

    Private Sub consumos(ByRef dtGrafica As DataTable)
        Dim sMes As String
        Dim cantidad As Double
        ' The month is zero-padded so dates sort as text, e.g. SelectedIndex 1 gives month 2 and
        ' sMes "02".
        If cmbMes2.SelectedIndex + 1 < 10 Then
            sMes = String.Concat("0", CStr(cmbMes2.SelectedIndex + 1))
        Else
            sMes = cmbMes2.SelectedIndex + 1
        End If
        ' AdminPAQ tables take {^yyyy/mm/dd} date literals, while the adm tables take 'yyyymmdd'
        ' strings; both ranges end on DaysInMonth, e.g. 30 for month 4.
        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            cantidad = iclsDevuelveDts.DevuelveValor("sum(CUNIDADES)", "mgw10010", "where CIDDOCUM02=33 and CTEXTOEX01<>'' and CFECHA between {^" & nudAnio2.Value & "/" & sMes & "/01} and {^" & nudAnio2.Value & "/" & sMes & "/" & DateTime.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "}", "I")

            ' The month total fetched above is placed as the same literal cantidad in every
            ' grouped product row, beside each product's own entregas sum.
            dtGrafica = iclsDevuelveDts.DevuelveDTS("'',ccodigop01,CNOMBREP01,''," & cantidad & " cantidad,sum(CUNIDADES) entregas,'' orden",
             "mgw10010 M10 inner join MGW10005 M05 on M10.CIDPRODU01=M05.CIDPRODU01 inner join MGW10026 M26 on M10.CIDUNIDAD=M26.CIDUNIDAD",
             "where CIDDOCUM02=33 and M10.CTEXTOEX01<>'' and CFECHA between {^" & nudAnio2.Value & "/" & sMes & "/01} and {^" & nudAnio2.Value & "/" & sMes & "/" & DateTime.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "} group by CNOMBREP01,ccodigop01").Tables(0)
        Else
            cantidad = iclsDevuelveDts.DevuelveValor("sum(CUNIDADES)", "admMovimientos", "where CIDDOCUMENTODE=33 and CTEXTOEXTRA1<>'' and CFECHA between '" & nudAnio2.Value & sMes & "01' and '" & nudAnio2.Value & sMes & DateTime.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "'", "I")

            dtGrafica = iclsDevuelveDts.DevuelveDTS("'',CCODIGOPRODUCTO,CNOMBREPRODUCTO,''," & cantidad & " cantidad,sum(CUNIDADES) entregas,'' orden",
             "admMovimientos M10 inner join admProductos M05 on M10.CIDPRODUCTO=M05.CIDPRODUCTO inner join admUnidadesMedidaPeso M26 on M10.CIDUNIDAD=M26.CIDUNIDAD",
             "where CIDDOCUMENTODE=33 and M10.CTEXTOEXTRA1<>'' and CFECHA between '" & nudAnio2.Value & sMes & "01' and '" & nudAnio2.Value & sMes & DateTime.DaysInMonth(nudAnio2.Value, cmbMes2.SelectedIndex + 1) & "'  group by CNOMBREPRODUCTO,CCODIGOPRODUCTO").Tables(0)
        End If
        If rdbOrdProd.Checked Then

        ElseIf rdbProd.Checked Then

        ElseIf rdbProc.Checked Then


        End If
    End Sub

    Private Sub entregas()

    End Sub

    Private Sub btnProdIni_Click(sender As System.Object, e As System.EventArgs) Handles btnProdIni.Click
        catProd("inicio")
    End Sub

    Private Sub btnProdFin_Click(sender As System.Object, e As System.EventArgs) Handles btnProdFin.Click
        catProd("fin")
    End Sub

    Private Sub btnProcIni_Click(sender As System.Object, e As System.EventArgs) Handles btnProcIni.Click
        catProceso("inicio")
    End Sub

    Private Sub btnProcFin_Click(sender As System.Object, e As System.EventArgs) Handles btnProcFin.Click
        catProceso("fin")
    End Sub

    Private Sub dgvGrafico_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGrafico.CellContentClick
    End Sub

    Private Sub dgvGrafico_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvGrafico.CellPainting
        ' Header cells and the new-row placeholder have no bound data row to read.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse dgvGrafico.Rows(e.RowIndex).IsNewRow Then
            Exit Sub
        End If
        Dim drv As DtsReportes.DataRow
        If e.ColumnIndex = CInt(Columns.estatus) Then
            Exit Sub
        End If
        drv = CType(CType(dgvGrafico.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, DtsReportes.DataRow)
        ' Marking the event handled stops the grid's default painting, so PintaDegradado's drawing
        ' is what shows.
        e.Handled = True 'componente raro
        Dim clrcolor As Color
        ' Under Option Compare Text this match ignores case.
        If sTipo = "Avance" Then
            clrcolor = obtenColor(drv(Columns.proceso))

        Else
            clrcolor = obtenColor("")
        End If
        ' The gradient is sized from the row's cantidad column, whatever column is being painted.
        clsBar.PintaDegradado(clrcolor, e, drv(Columns.cantidad))

    End Sub

    Public Function obtenColor(ByVal sProceso As String) As Color
        Dim clrRetorno As Color
        If sProceso <> "" Then
            ' The loop stops one short of the last grid row; when names repeat, the last match
            ' wins, and with no match the default Color is returned.
            For iFila As Integer = 0 To dgvProceso.Rows.Count - 2
                If dgvProceso.Item(CInt(ColumnsProc.proceso), iFila).Value = sProceso Then
                    clrRetorno = arrColor(iFila)
                End If
            Next
        Else
            ' CInt rounds Rnd's value in [0, 1) to 0 or 1, and the length check falls back to the
            ' first color.
            Dim i As Integer = CInt(Rnd())
            If (i < arrColor.Length) Then
                clrRetorno = arrColor(i)
            Else
                clrRetorno = arrColor(0)
            End If
        End If
        Return clrRetorno
    End Function

    Private Sub RadioButton1_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Me.Close()
    End Sub

    Private Sub FrmGen29_HandleDestroyed(sender As Object, e As System.EventArgs)
        MyBase.Dispose()
    End Sub

    Private Sub rdoConsumos_Click(sender As System.Object, e As System.EventArgs) Handles rdoConsumos.Click
        ' The chart is shown only for consumption; entregas hides it before filtro runs.
        ChartEstadisticas.Visible = True
        sTipo = "Consumos"
        filtro()
    End Sub

    Private Sub rdoEntregas_Click(sender As System.Object, e As System.EventArgs) Handles rdoEntregas.Click
        ChartEstadisticas.Visible = False
        sTipo = "Entregas"
        filtro()

    End Sub
End Class
