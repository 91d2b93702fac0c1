' Builds the statistics charts for production orders. One handler counts tracked orders per status
' for each month of the chosen year and draws one chart series per status. The other handlers
' reset or open the filter panel that the percentage-of-progress report uses. State is shared
' through form controls, the ChartEstadisticas chart and sTipo.
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D


Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    Private Sub rdoEstatus_Click(sender As Object, e As EventArgs) Handles rdoEstatus.Click


        Try


            Dim Format As New Font("Arial", 14, FontStyle.Italic)
            Dim label1 As New Label
            Dim DtsMovimientoRe As DataTable


            cmbMes.Visible = True
            pnlGrafico.Visible = False


            ' The AdminPAQ branch runs two queries and merges their counts in memory. The other
            ' branch does the same merge in a single SQL query over the two sources.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then

                Dim DtsMovimientosPr As DataTable = iclsDevuelveDts.DevuelveDTS("clave as nombre ,count(ident) as total ,MONTH( M08.CFECHA) as mes",
                                            "tblconceptostk CO inner join seguimiento SE on CO.ident=SE.estado inner join mgw10008 M08 on (SE.cfolio=M08.CFOLIO and SE.tipodoc='P')",
                                                "where ctipodoc=10 and YEAR(M08.CFECHA)=" & nudAnio.Value & " group by clave,mes").Tables(0)

                DtsMovimientoRe = iclsDevuelveDts.DevuelveDTS("clave nombre,count(ident) Total,MONTH(CTOD(TD.FECHA)) Mes",
                                                "tblconceptostk CO inner join seguimiento SE on CO.ident=SE.estado inner join transacciodocto TD on (SE.cfolio=TD.FOLIO and SE.tipodoc='OP')",
                                                "where TD.concep='OP' and YEAR(CTOD(TD.fecha))=" & nudAnio.Value & " group by clave,Mes").Tables(0)


                ' Merges production-document counts into the order-transaction counts by status
                ' name and month. A pair already present gets its totals summed, for example 3 + 2
                ' = 5. A missing pair is appended as a new row.
                For i = 0 To DtsMovimientosPr.Rows.Count - 1

                    Dim bandera As Integer = 0


                    For j = 0 To DtsMovimientoRe.Rows.Count - 1


                        If DtsMovimientosPr(i).Item(0).ToString().Trim() = DtsMovimientoRe(j).Item(0) And DtsMovimientosPr(i).Item(2).ToString().Trim() = DtsMovimientoRe(j).Item(2) Then
                            DtsMovimientoRe(j).Item(1) = DtsMovimientoRe(j).Item(1) + DtsMovimientosPr(i).Item(1)
                            bandera = 1
                            Exit For
                        End If


                    Next

                    If bandera = 0 Then

                        ' Columns are passed in name, total, month order, matching the query's
                        ' select list.
                        DtsMovimientoRe.Rows.Add(DtsMovimientosPr(i).Item(0), DtsMovimientosPr(i).Item(1), DtsMovimientosPr(i).Item(2))

                    End If

                Next

                ' The second sort replaces the first, so the table ends up ordered by nombre.
                DtsMovimientoRe.DefaultView.Sort = "mes asc"
                DtsMovimientoRe = DtsMovimientoRe.DefaultView.ToTable()

                DtsMovimientoRe.DefaultView.Sort = "nombre asc"
                DtsMovimientoRe = DtsMovimientoRe.DefaultView.ToTable()

            Else

                ' The inner union yields per-source counts, and the outer group by adds them per
                ' status and month. The result has the same name, total and month shape as the
                ' merged table above.
                DtsMovimientoRe = iclsDevuelveDts.DevuelveDTS("nombre,sum (Total) total, Mes",
                                                "( 
                            select clave nombre,count(ident) Total,MONTH( M08.CFECHA) Mes 
                            from tblconceptostk CO inner join seguimiento SE on CO.ident=SE.estado inner join admDocumentos M08 on (SE.cfolio=M08.CFOLIO and SE.tipodoc='P') 
                            where ctipodoc=10 and YEAR(M08.CFECHA)=" & nudAnio.Value & " group by clave,MONTH( M08.CFECHA)
                            union  
                            select clave nombre,count(ident) Total,MONTH( TD.FECHA) Mes 
                            from tblconceptostk CO inner join seguimiento SE on CO.ident=SE.estado inner join transacciodocto TD on (SE.cfolio=TD.FOLIO and SE.tipodoc='OP') 
                            where TD.concep='OP' and YEAR(TD.fecha)=" & nudAnio.Value & " group by clave,MONTH( TD.FECHA)) T1",
                                                "group by nombre,Mes order by mes,nombre").Tables(0)

            End If


            label1.CreateGraphics().DrawString("Estus de las Oredene de Producción", Format, Brushes.Brown, 40, 40)
            ChartEstadisticas.Series.Clear()

            ChartEstadisticas.Titles.Clear()


            ChartEstadisticas.Titles.Add(label1.Text)


            ' Series.Add throws on a duplicate name, so each distinct value of the first column
            ' creates a series only once.
            For i = 0 To DtsMovimientoRe.Rows.Count - 1


                If ChartEstadisticas.Series.IsUniqueName(DtsMovimientoRe(i).Item(0).ToString().Trim()) = True Then
                    ChartEstadisticas.Series.Add(DtsMovimientoRe(i).Item(0).ToString().Trim())

                End If


            Next


            ' Iterates calendar months in order so that X values run from January to December.
            ' Months without rows are skipped and get no point in any series.
            For s = 1 To 12


                ' The abbreviated month name from the current culture, upper-cased, serves as the
                ' category label.
                Dim Mes As String = MonthName(s, True).ToString.ToUpper()


                Dim rowFiltradas() As DataRow = DtsMovimientoRe.Select("Mes=" & s)

                If rowFiltradas.Count > 0 Then


                    Dim band As Boolean
                    Dim Cantidad As Integer

                    ' Every series receives a point for each month that has data, so all series
                    ' stay aligned on the same X categories. For example, if March has only "A"
                    ' with 5, series A gets (MAR, 5) and series B gets (MAR, 0).
                    For i = 0 To ChartEstadisticas.Series.Count - 1
                        Dim Nombre As String = ChartEstadisticas.Series(i).Name

                        For j = 0 To rowFiltradas.Count - 1

                            If Nombre = rowFiltradas(j).Item(0).ToString().Trim() Then
                                band = True
                                Cantidad = rowFiltradas(j).Item(1)
                                Exit For
                            Else
                                band = False
                            End If

                        Next

                        If band = True Then

                            ChartEstadisticas.Series(Nombre).Points.AddXY(Mes, Cantidad)

                        Else
                            ChartEstadisticas.Series(Nombre).Points.AddXY(Mes, 0)
                        End If

                    Next
                End If

            Next

            ChartEstadisticas.Visible = True
        Catch ex As Exception

            ' On any failure the message is shown and the chart keeps whatever was built before
            ' the error.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub rdoConsumos_CheckedChanged(sender As Object, e As EventArgs) Handles rdoConsumos.CheckedChanged

    End Sub

    Private Sub rdoEntregas_CheckedChanged(sender As Object, e As EventArgs) Handles rdoEntregas.CheckedChanged
    End Sub
    ''' <summary>
    ''' Returns the form to its initial state by hiding the filter, enabling the menu and
    ''' reselecting the consumption option.
    ''' </summary>
    Private Sub tsbCancela_Click(sender As Object, e As EventArgs) Handles tsbCancela.Click
        lblTitulo.Text = ""
        pnlFiltro.Visible = False
        pnlMenu.Enabled = True
        rdoConsumos.Checked = True
        rdoEntregas.Checked = False
        rdoEstatus.Checked = False
        rdoPorcentaje.Checked = False
        rdoPorcentaje.Enabled = True
    End Sub

    Private Sub rdoPorcentaje_CheckedChanged(sender As Object, e As EventArgs) Handles rdoPorcentaje.CheckedChanged

    End Sub

    ''' <summary>
    ''' sTipo records which report the filter panel was opened for before filtro prepares it.
    ''' </summary>
    Private Sub rdoPorcentaje_Click(sender As Object, e As EventArgs) Handles rdoPorcentaje.Click

        ChartEstadisticas.Visible = True
        sTipo = "Avance"

        filtro()
    End Sub
    ''' <summary>
    ''' Prepares the filter panel by setting default period values, clearing the range text boxes,
    ''' the report data and chart series, and reloading the process list.
    ''' </summary>
    Private Sub filtro()

        ' The index is the month number plus 10, wrapped by 12, so March gives 1 and January gives
        ' 11. This picks the previous month if the list holds the twelve months starting at
        ' January.
        cmbMes2.Text = cmbMes2.Items((Month(Now) + 10) Mod 12)
        nudAnio2.Value = Now.Year

        pnlMenu.Enabled = True
        pnlFiltro.Visible = True
        cmbMes.Visible = False
        txtOrdIni.Clear()
        txtOrdFin.Clear()

        txtProdIni.Clear()
        txtProdFin.Clear()
        txtProcIni.Clear()
        txtProcFin.Clear()

        DtsReportes.Clear()

        pnlGrafico.Visible = False
        ChartEstadisticas.Series.Clear()
        Dim DtsProcesos As DataTable = iclsDevuelveDts.DevuelveDTS("nombre", "procesos", "", 2).Tables(0)

        dgvProceso.Rows.Clear()


        For i = 0 To DtsProcesos.Rows.Count - 1

            ' The first cell is left empty; it exists only to show the process colour.
            dgvProceso.Rows.Add("", DtsProcesos(i).Item("nombre"))

            ' The index Count - 2 addresses the row just added when the grid keeps its trailing
            ' new-row entry. Colours are taken from arrColor by the process's position.
            dgvProceso.Item(0, dgvProceso.Rows.Count - 2).Style.BackColor = arrColor(i)

        Next

        ' Selecting the first cell only when rows exist avoids referencing a row that is not
        ' there.
        If dgvProceso.Rows.Count > 0 Then

            dgvProceso.CurrentCell = dgvProceso.Rows(0).Cells(0)

        End If
    End Sub
End Class
