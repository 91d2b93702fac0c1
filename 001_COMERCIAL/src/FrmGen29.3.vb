' Charts monthly movement quantities per product for the chosen year and month. The load handler
' sets the form colour, defaults the year to the current one, fills both month lists and attaches
' tooltips. Picking a month in cmbMes builds that month's first and last day as text and queries
' the summed units per product and unit abbreviation. The date format and the table and column
' names depend on OdbConnection.sTipoSistema, and the document type depends on sTipo. Each result
' row becomes its own chart series.
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json.Linq
Imports Color = System.Drawing.Color

Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub FrmGen29_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ICLSConfiguraControl.InicializaForm(Me, "Visualizador gráfico")
        ' The background comes from a KnownColor value held in the shared CLSConfiguraControl.cCB
        ' setting.
        Dim cColo As System.Drawing.Color = System.Drawing.Color.FromKnownColor(CLSConfiguraControl.cCB)
        Me.BackColor = cColo
        Me.nudAnio.Value = Now.Year
        Dim i As Integer = 1
        ' Item index 0 is January, so SelectedIndex + 1 later gives the month number.
        Do While i <= 12
            Me.cmbMes.Items.Add(MonthName(i, True).ToString.ToUpper)
            ' cmbMes2 gets the full month names, while cmbMes gets the abbreviated ones.
            Me.cmbMes2.Items.Add(MonthName(i, False).ToString.ToUpper) '//Llenado de mese
            i = i + 1
        Loop
        Dim TTmain As New System.Windows.Forms.ToolTip()
        With TTmain
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "LORLEREL i® Producción"
            .AutomaticDelay = 10
            .InitialDelay = 1
            .SetToolTip(rdoPorcentaje, "Te muestra graficamente el porcentaje de avance por proceso")
            .SetToolTip(rdoConsumos, "Te muestra graficamente el consumo que has generado en un determinado periodo de mes")
            .SetToolTip(RadioButton1, "Salir")
        End With
        ' The title starts blank.
        Me.lblTitulo.Text = ""
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.cmbMes.Visible = 1
    End Sub


    ''' <summary>
    ''' Empty body; the chart refresh is done in SelectedValueChanged.
    ''' </summary>
    Private Sub cmbMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMes.SelectedIndexChanged

    End Sub

    Private Sub cmbMes_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbMes.SelectedValueChanged
        Try
            ' Skips work when the month list has not been filled yet.
            If Me.cmbMes.Items.Count > 0 Then
                ' Both strings start as the year text only; the month and day are appended below.
                Dim sFechaInicial As String = Me.nudAnio.Value
                Dim sFechaFinal As String = Me.nudAnio.Value

                ' For March of year Y, AdminPAQ gives "Y-03-01" to "Y-03-31", and the other branch
                ' gives "Y0301" to "Y0331". Months below 10 get a leading zero.
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    If Me.cmbMes.SelectedIndex + 1 < 10 Then
                        sFechaInicial = sFechaInicial & "-0" & Me.cmbMes.SelectedIndex + 1 & "-01"
                        ' DaysInMonth supplies the last day, including 29 for February in leap
                        ' years. With no month selected the month is 0, so the call throws and the
                        ' Catch shows the message.
                        sFechaFinal = Me.nudAnio.Value & "-0" & Me.cmbMes.SelectedIndex + 1 & "-" & Date.DaysInMonth(Me.nudAnio.Value, Me.cmbMes.SelectedIndex + 1)
                    Else
                        sFechaInicial = sFechaInicial & "-" & Me.cmbMes.SelectedIndex + 1 & "-01"
                        sFechaFinal = Me.nudAnio.Value & "-" & Me.cmbMes.SelectedIndex + 1 & "-" & Date.DaysInMonth(Me.nudAnio.Value, Me.cmbMes.SelectedIndex + 1)
                    End If

                Else
                    If Me.cmbMes.SelectedIndex + 1 < 10 Then
                        sFechaInicial = sFechaInicial & "0" & Me.cmbMes.SelectedIndex + 1 & "01"
                        sFechaFinal = sFechaFinal & "0" & Me.cmbMes.SelectedIndex + 1 & Date.DaysInMonth(Me.nudAnio.Value, Me.cmbMes.SelectedIndex + 1)
                    Else
                        sFechaInicial = sFechaInicial & Me.cmbMes.SelectedIndex + 1 & "01"
                        sFechaFinal = sFechaFinal & Me.cmbMes.SelectedIndex + 1 & Date.DaysInMonth(Me.nudAnio.Value, Me.cmbMes.SelectedIndex + 1)
                    End If
                End If

                Dim dt As New DataTable


                If OdbConnection.sTipoSistema = ("AdminPAQ") Then

                    ' "Consumos" filters document type 33; any other sTipo value uses 32.
                    If Me.sTipo = "Consumos" Then
                        ' In the AdminPAQ SQL, the dashed dates go inside {^...} delimiters. The
                        ' other branch passes the compact dates as quoted strings.
                        dt = iclsDevuelveDts.DevuelveDTS("sum(CUNIDADES),CNOMBREP01,CABREVIA01", "mgw10010 M10 inner join MGW10005 M05 on M10.CIDPRODU01=M05.CIDPRODU01 inner join MGW10026 M26 on M10.CIDUNIDAD=M26.CIDUNIDAD", "where CIDDOCUM02=33 and M10.CTEXTOEX01<>'' and CFECHA between {^" & sFechaInicial & "} and {^" & sFechaFinal & "} group by CNOMBREP01,CABREVIA01", 0).Tables(0)
                    Else
                        dt = iclsDevuelveDts.DevuelveDTS("sum(CUNIDADES),CNOMBREP01,CABREVIA01", "mgw10010 M10 inner join MGW10005 M05 on M10.CIDPRODU01=M05.CIDPRODU01 inner join MGW10026 M26 on M10.CIDUNIDAD=M26.CIDUNIDAD", "where CIDDOCUM02=32 and M10.CTEXTOEX01<>'' and CFECHA between {^" & sFechaInicial & "} and {^" & sFechaFinal & "} group by CNOMBREP01,CABREVIA01", 0).Tables(0)

                    End If
                Else
                    If Me.sTipo = "Consumos" Then
                        dt = iclsDevuelveDts.DevuelveDTS("sum(CUNIDADES),CNOMBREPRODUCTO,CABREVIATURA", "admMovimientos M10 inner join admProductos M05 on M10.CIDPRODUCTO=M05.CIDPRODUCTO inner join admUnidadesMedidaPeso M26 on M10.CIDUNIDAD=M26.CIDUNIDAD", "where CIDDOCUMENTODE=33 and M10.CTEXTOEXTRA1<>'' and CFECHA between '" & sFechaInicial & "' and '" & sFechaFinal & "'  group by CNOMBREPRODUCTO,CABREVIATURA", 0).Tables(0)
                    Else
                        dt = iclsDevuelveDts.DevuelveDTS("sum(CUNIDADES),CNOMBREPRODUCTO,CABREVIATURA", "admMovimientos M10 inner join admProductos M05 on M10.CIDPRODUCTO=M05.CIDPRODUCTO inner join admUnidadesMedidaPeso M26 on M10.CIDUNIDAD=M26.CIDUNIDAD", "where CIDDOCUMENTODE=32 and M10.CTEXTOEXTRA1<>'' and CFECHA between '" & sFechaInicial & "' and '" & sFechaFinal & "'  group by CNOMBREPRODUCTO,CABREVIATURA", 0).Tables(0)
                    End If
                End If
                ' Removes the series and titles from the previous query so that bars from the old
                ' month do not remain.
                ChartEstadisticas.Series.Clear()
                ChartEstadisticas.Titles.Clear()
                ChartEstadisticas.Titles.Add("")

                For i As Integer = 0 To dt.Rows.Count - 1

                    Dim Serie As New Series
                    ' Each product becomes its own series, named after its row position so names
                    ' stay unique, and its legend shows the summed quantity.
                    Serie = ChartEstadisticas.Series.Add(CStr(i))
                    Serie.LegendText = dt(i)(0).ToString

                    ' The label shows the unit abbreviation followed by the product name.
                    Serie.Label = dt(i)(2).ToString & " " & dt(i)(1).ToString

                    ' Each series holds a single point, which is the summed quantity in column 0.
                    Serie.Points.Add(dt(i)(0))

                Next

            End If

        Catch ex As Exception
            ' Any failure while building the dates, querying or charting is reported in a message
            ' box, and the chart may be left empty.
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub cmbMes_Click(sender As Object, e As EventArgs) Handles cmbMes.Click

    End Sub

    ''' <summary>
    ''' Empty body, so toggling rdoEstatus changes nothing here.
    ''' </summary>
    Private Sub rdoEstatus_CheckedChanged(sender As Object, e As EventArgs) Handles rdoEstatus.CheckedChanged

    End Sub
End Class
