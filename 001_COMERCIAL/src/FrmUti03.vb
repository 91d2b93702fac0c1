''' <summary>
''' Lists pending order documents from one of three database schemas, lets the user pick some of
''' them by folio range, date range or manual selection, and then sets CIMPORTEEXTRA1 to 0 on the
''' movements of the chosen documents. Load reads the concept id into sIdConcep and then calls
''' cargarDatos, which needs that id for its query. cargarDatos groups the movement rows into one
''' row per folio, sorts them by orden, binds the two folio combos and fills the source grid. The
''' three radio-button handlers switch which inputs are enabled. tsbAceptar reads whichever inputs
''' are active, gets the matching movement ids and updates each one.
''' </summary>
Public Class FrmUti03
    Dim ICLSConfiguraControl As New CLSConfiguraControl
    Dim ICLSDevuelveDts As New CLSdevuelveDts
    Dim ICLSLlenaControl As New CLSLlenaControl
    Dim IClsManttoTablas As New ClsManttoTablas

    Dim dttPedidos As DataTable
    Dim dttProductos As DataTable
    Dim dtConsolidada As New DataTable
    Dim dttMgw26 As DataTable

    ''' <summary>
    ''' Set in Load before cargarDatos runs, then concatenated as a number into the orders query for
    ''' the first two schemas.
    ''' </summary>
    Dim sIdConcep As String

    ''' <summary>
    ''' Evaluated once when the form instance is created, not on each load. FormatDateTime turns the
    ''' server date minus one day into a short-date string, which converts back to a Date at
    ''' midnight, so 10 March 15:00 becomes 9 March 00:00.
    ''' </summary>
    Dim FECHA_LIMITE As Date = FormatDateTime(ICLSLlenaControl.FechaServer.AddDays(-1), DateFormat.ShortDate)

    Private Sub FrmUti03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup filters on id 2, so sIdConcep is "2" when that concept row exists. The table
        ' and column names depend on sTipoSistema.
        ICLSConfiguraControl.InicializaForm(Me, "validación pedidos")
        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            sIdConcep = ICLSDevuelveDts.DevuelveValor("cidconce01", "mgw10006", "WHERE cidconce01=2", "S").Trim
        Else
            sIdConcep = ICLSDevuelveDts.DevuelveValor("CIDCONCEPTODOCUMENTO", "admConceptos", "where CIDCONCEPTODOCUMENTO=2", "S").Trim
        End If

        cargarDatos()
    End Sub

    Private Sub cargarDatos()
        Try
            ' The value read here is overwritten on the next line, so the filters below compare
            ' client ids against 0.
            Dim valueOrden As Integer = ICLSDevuelveDts.DevuelveValor("Valor", "tblconfiguraciontk", "Where ctipodoc=101 and ident=25", "I")

            valueOrden = 0

            Dim WhereConsolida As String = Nothing
            ' Keeps SEGUIMIENTO rows whose ESTADO is 19 or 20, inclusive. It is inserted in
            ' parentheses into the first two queries together with explo=0.
            WhereConsolida = "(ESTADO>=19 and ESTADO<=20 )"

            ' Each branch aliases its columns to the same names (CFOLIO, CRAZONSO01, CUNIDADE01,
            ' orden...), so the grouping and tables below work the same for every schema. The
            ' first branch writes the date as a braced literal and matches movements to
            ' partida*100. The second writes a quoted yyyyMMdd string and matches partida
            ' directly.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                dttPedidos = ICLSDevuelveDts.DevuelveDTS("M8.CFOLIO, alltrim(M8.CRAZONSO01) as CRAZONSO01, alltrim(M8.CTEXTOEX01) as CTEXTOEX01, M8.CUNIDADE01, M10.CIDMOVIM01, M10.CUNIDADE03, M10.CFECHAEX01, M10.CIDPRODU01, M2.CCODIGOC01, M10.CIMPORTE01 AS EXPLOSION, M8.CIDDOCUM01, M10.COBSERVA01,cseriedo01,partida,M8.CFOLIO orden", " MGW10002 M2 RIGHT JOIN MGW10008 M8 ON M2.CIDCLIEN01=M8.CIDCLIEN01 LEFT JOIN MGW10010 M10 ON M8.CIDDOCUM01=M10.CIDDOCUM01 inner join SEGUIMIENTO on (M8.CFOLIO=SEGUIMIENTO.cfolio and M8.cseriedo01=SEGUIMIENTO.serie)", " WHERE M10.CIMPORTE01=1 and (M10.CFECHAEX01>=" & FECHA_LIMITE.ToString("{^yyyy/MM/dd}") & " OR M8.CidClien01!=" & valueOrden & ") AND (M8.CUNIDADE01>.001 OR M8.CIMPORTE02=1) AND M8.CIDCONCE01=" & sIdConcep & " AND M8.CCANCELADO=0 and (" & WhereConsolida & " and explo=0) and tipodoc='P' and M10.cnumerom01=(seguimiento.partida*100)  ORDER BY M8.CFOLIO,cnumerom01 ASC", 0).Tables(0)
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.CIDPRODU01, M5.Ccodigop01, M5.Cnombrep01, M5.Cimporte02, M5.CIDUNIDA01", "MGW10005 M5", " Where CSTATUSP01=1", 0).Tables(0)
                dttMgw26 = ICLSDevuelveDts.DevuelveDTS("CIDUNIDAD, Cabrevia01", "MGW10026", "", 0).Tables(0)
            ElseIf OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                dttPedidos = ICLSDevuelveDts.DevuelveDTS("M8.CFOLIO,M8.CRAZONSOCIAL as CRAZONSO01,M8.CTEXTOEXTRA1 as CTEXTOEX01,M8.CTOTALUNIDADES as CUNIDADE01,M10.CIDMOVIMIENTO as CIDMOVIM01,M10.CUNIDADESPENDIENTES as CUNIDADE03, M10.CFECHAEXTRA as CFECHAEX01, M10.CIDPRODUCTO as CIDPRODU01, M2.CCODIGOCLIENTE as CCODIGOC01 , M10.CIMPORTEEXTRA1 AS EXPLOSION, M8.CIDDOCUMENTO as CIDDOCUM01 , M10.COBSERVAMOV as COBSERVA01,cseriedocumento cseriedo01,partida,M8.CFOLIO orden", " admClientes M2 RIGHT JOIN admDocumentos M8 ON M2.CIDCLIENTEPROVEEDOR=M8.CIDCLIENTEPROVEEDOR LEFT JOIN admMovimientos M10 ON M8.CIDDOCUMENTO=M10.CIDDOCUMENTO inner join SEGUIMIENTO on (M8.CFOLIO=SEGUIMIENTO.cfolio and M8.cseriedocumento=SEGUIMIENTO.serie)", " WHERE M10.CIMPORTEEXTRA1=1 and (M10.CFECHAEXTRA>='" & FECHA_LIMITE.ToString("yyyyMMdd") & "' OR M8.CIDCLIENTEPROVEEDOR!=" & valueOrden & ") AND (M8.CTOTALUNIDADES>.001 OR M8.CIMPORTEEXTRA2=1) AND M8.CIDCONCEPTODOCUMENTO=" & sIdConcep & " AND M8.CCANCELADO=0 AND (" & WhereConsolida & " and explo=0) and tipodoc='P' and M10.CNUMEROMOVIMIENTO=seguimiento.PARTIDA  ORDER BY M8.CFOLIO,CNUMEROMOVIMIENTO ASC", 0).Tables(0)
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.CIDPRODUCTO as CIDPRODU01, M5.CCODIGOPRODUCTO as Ccodigop01, M5.CNOMBREPRODUCTO as Cnombrep01, M5.CIMPORTEEXTRA2 as Cimporte02, M5.CIDUNIDADBASE as CIDUNIDA01", "admProductos M5", " Where CSTATUSPRODUCTO=1", 0).Tables(0)
                dttMgw26 = ICLSDevuelveDts.DevuelveDTS("CIDUNIDAD, CABREVIATURA as Cabrevia01", "admUnidadesMedidaPeso", "", 0).Tables(0)
            Else
                ' This schema skips the date, client and concept filters. It takes folios whose
                ' SEGUIMIENTO state is 20, sums the item quantities per document in a subquery,
                ' and returns empty text and series.
                dttPedidos = ICLSDevuelveDts.DevuelveDTS("M8.Folio as CFOLIO,M2.OfficialName as CRAZONSO01,'' as CTEXTOEX01,(select sum (Quantity) from docDocumentItem where docDocumentItem.DocumentID = M8.DocumentID) as CUNIDADE01,M10.DocumentItemID as CIDMOVIM01,M10.Quantity as CUNIDADE03,M8.DateDocument as CFECHAEX01,M10.ProductID as CIDPRODU01,M2.BusinessEntityKey as CCODIGOC01 , 0 AS EXPLOSION, M8.DocumentID as CIDDOCUM01 , M10.Comments as COBSERVA01,partida,'' as cseriedo01,M8.Folio orden", "orgBusinessEntity M2 RIGHT JOIN docDocument M8 ON M2.BusinessEntityID=M8.BusinessEntityID LEFT JOIN docDocumentItem M10 ON M8.DocumentID=M10.DocumentID", "where IsOwned=0 and DocumentTypeID=40 and ModuleID=967 and OwnedBusinessEntityID=" & OdbConnection.iIdEmpresa & " AND M8.Folio IN (SELECT CFOLIO FROM SEGUIMIENTO WHERE ESTADO=20 and tipodoc='P') ORDER BY M8.Folio ASC", 0).Tables(0)
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.ProductID as CIDPRODU01, M5.ProductKey as Ccodigop01, M5.ProductName as Cnombrep01, 0 as Cimporte02, ComboID as CIDUNIDA01", "orgProduct M5 inner join engRefCombo on M5.Unit=engRefCombo.ItemValue", "where ProductTypeID<>4 and CboGroupName='ProductUnits'", 0).Tables(0)
                dttMgw26 = ICLSDevuelveDts.DevuelveDTS("ComboID as CIDUNIDAD, ItemValue as Cabrevia01", "engRefCombo", "WHERE CboGroupName='ProductUnits'", 0).Tables(0)
            End If

            WhereConsolida = "(ESTADO>=19 and ESTADO<=20 )"
            ' Grouping on the header columns collapses the movement rows into one entry per
            ' document and drops the movement-level fields. A folio whose rows differ in any key
            ' column would show up as more than one entry.
            Dim ordenes = From Pedidos In dttPedidos
                          Group Pedidos By Cfolio = Pedidos("CFOLIO") _
                        , CRAZONSO01P = Pedidos("CRAZONSO01") _
                        , CTEXTOEX01P = Pedidos("CTEXTOEX01") _
                        , CUNIDADE01P = Pedidos("CUNIDADE01") _
                        , CCODIGOC01P = Pedidos("CCODIGOC01") _
                        , CIDDOCUM01P = Pedidos("CIDDOCUM01") _
                        , CSERIEDO01P = Pedidos("CSERIEDO01") _
                        , orden = Pedidos("orden") _
                          Into gCfolio = Group
                          Select Cfolio, CRAZONSO01 = CRAZONSO01P, CTEXTOEX01 = CTEXTOEX01P, CUNIDADE01 = CUNIDADE01P, CCODIGOC01 = CCODIGOC01P, CIDDOCUM01 = CIDDOCUM01P, CSERIEDO01 = CSERIEDO01P, orden

            ' Columns are built only on the first call. After that the rows are cleared instead,
            ' so the table can be refilled without adding the columns again.
            If dtConsolidada.Columns.Count = 0 Then
                dtConsolidada.Columns.Add(New DataColumn("Cfolio", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CRAZONSO01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CTEXTOEX01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CUNIDADE01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CCODIGOC01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CIDDOCUM01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("CSERIEDO01", GetType(String)))
                dtConsolidada.Columns.Add(New DataColumn("orden", GetType(Long)))
                dtConsolidada.Columns.Add(New DataColumn("posic", GetType(Integer)))
            Else
                dtConsolidada.Rows.Clear()
            End If

            Dim kont As Integer = 0
            For Each ordPro In ordenes
                ' Adds an empty row and then fills it by index kont; this works because the table
                ' was just emptied. The "->P" suffix is what tsbAceptar later cuts off at the
                ' first "-", so folio 1532 becomes "1532->P" and is read back as "1532".
                dtConsolidada.Rows.Add(New Object() {})
                dtConsolidada(kont)("Cfolio") = ordPro.Cfolio.ToString.Trim & "->P"
                dtConsolidada(kont)("CRAZONSO01") = ordPro.CRAZONSO01
                dtConsolidada(kont)("CTEXTOEX01") = ordPro.CTEXTOEX01
                dtConsolidada(kont)("CUNIDADE01") = ordPro.CUNIDADE01
                dtConsolidada(kont)("CCODIGOC01") = ordPro.CCODIGOC01
                dtConsolidada(kont)("CIDDOCUM01") = ordPro.CIDDOCUM01
                dtConsolidada(kont)("CSERIEDO01") = ordPro.CSERIEDO01
                dtConsolidada(kont)("orden") = ordPro.orden
                dtConsolidada(kont)("posic") = kont
                kont += 1
            Next

            Dim dtConsolidada2 As DataTable = Nothing

            dtConsolidada2 = dtConsolidada.Clone

            ' orden holds the folio in every branch, so sorting on this Long column gives numeric
            ' order: 99 comes before 100, unlike the string Cfolio column.
            Dim ordenados = From ordPro In dtConsolidada
                            Order By ordPro.Field(Of Long)("orden") Ascending
                            Select CFOLIO = ordPro.Field(Of Object)("CFOLIO"), CRAZONSO01 = ordPro.Field(Of Object)("CRAZONSO01") _
                            , CTEXTOEX01 = ordPro.Field(Of Object)("CTEXTOEX01"), CUNIDADE01 = ordPro.Field(Of Object)("CUNIDADE01") _
                            , CCODIGOC01 = ordPro.Field(Of Object)("CCODIGOC01"), CIDDOCUM01 = ordPro.Field(Of Object)("CIDDOCUM01") _
                            , CSERIEDO01 = ordPro.Field(Of Object)("CSERIEDO01"), orden = ordPro.Field(Of Object)("orden") _
                            , posic = ordPro.Field(Of Object)("posic")

            kont = 0
            For Each OrdProd In ordenados
                dtConsolidada2.Rows.Add(New Object() {})
                dtConsolidada2(kont)("CFOLIO") = OrdProd.CFOLIO.ToString.Trim
                dtConsolidada2(kont)("CRAZONSO01") = OrdProd.CRAZONSO01
                dtConsolidada2(kont)("CTEXTOEX01") = OrdProd.CTEXTOEX01
                dtConsolidada2(kont)("CUNIDADE01") = OrdProd.CUNIDADE01
                dtConsolidada2(kont)("CCODIGOC01") = OrdProd.CCODIGOC01
                dtConsolidada2(kont)("CIDDOCUM01") = OrdProd.CIDDOCUM01
                dtConsolidada2(kont)("CSERIEDO01") = OrdProd.CSERIEDO01
                dtConsolidada2(kont)("orden") = OrdProd.orden

                ' posic still holds the grouping position here; the loop below replaces it.
                dtConsolidada2(kont)("posic") = CInt(OrdProd.posic)
                kont += 1
            Next

            dtConsolidada.Rows.Clear()
            ' Renumbers posic so it equals each row's index in the sorted order.
            For indice As Integer = 0 To dtConsolidada2.Rows.Count - 1
                dtConsolidada2(indice)("posic") = indice
            Next

            ' Copying gives the two combos separate tables. Two combos bound to one DataTable
            ' share a single currency position, so picking a start folio would also move the end
            ' folio.
            dtConsolidada = dtConsolidada2.Copy

            ' tsbAceptar reads these combos' Text and expects the "number->P" form built above.
            cmbFolioInicio.DataSource = dtConsolidada2
            cmbFolioFinal.DataSource = dtConsolidada

            For Cont = 0 To dtConsolidada.Rows.Count - 1
                ' The source grid gets four cells per row: folio with suffix, name, text and
                ' units. The move buttons and the selection mode copy exactly these four cells.
                dgvFuente.Rows.Add(dtConsolidada(Cont)("cfolio").ToString.Trim, dtConsolidada(Cont)("crazonso01").ToString.Trim, dtConsolidada(Cont)("ctextoex01").ToString.Trim, dtConsolidada(Cont)("cunidade01").ToString.Trim)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnAgregaUno_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregaUno.Click

        ' The RowCount check stops CurrentRow from being read on an empty grid. The row is copied
        ' first and then removed from the source, so it exists in only one grid at a time.
        If dgvFuente.RowCount > 0 Then
            dgvDestino.Rows.Add(dgvFuente.Item(0, dgvFuente.CurrentRow.Index).Value, dgvFuente.Item(1, dgvFuente.CurrentRow.Index).Value, dgvFuente.Item(2, dgvFuente.CurrentRow.Index).Value, dgvFuente.Item(3, dgvFuente.CurrentRow.Index).Value)
            dgvFuente.Refresh()
            dgvFuente.Rows.RemoveAt(dgvFuente.CurrentRow.Index)
        End If
    End Sub

    Private Sub btnAgregaTodo_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregaTodo.Click
        Try
            ' Copies every row first and clears the source only after the loop, so the indices
            ' stay valid while copying.
            For cont = 0 To dgvFuente.RowCount - 1
                dgvDestino.Rows.Add(dgvFuente.Item(0, cont).Value, dgvFuente.Item(1, cont).Value, dgvFuente.Item(2, cont).Value, dgvFuente.Item(3, cont).Value)
            Next
            dgvFuente.Refresh()
            dgvDestino.Refresh()
            dgvFuente.Rows.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnRegresaUno_Click(sender As System.Object, e As System.EventArgs) Handles btnRegresaUno.Click
        If dgvDestino.RowCount > 0 Then
            dgvFuente.Rows.Add(dgvDestino.Item(0, dgvDestino.CurrentRow.Index).Value, dgvDestino.Item(1, dgvDestino.CurrentRow.Index).Value, dgvDestino.Item(2, dgvDestino.CurrentRow.Index).Value, dgvDestino.Item(3, dgvDestino.CurrentRow.Index).Value)
            dgvFuente.Refresh()
            dgvDestino.Rows.RemoveAt(dgvDestino.CurrentRow.Index)
        End If
    End Sub

    Private Sub btnRegresaTodo_Click(sender As System.Object, e As System.EventArgs) Handles btnRegresaTodo.Click
        ' Mirrors btnAgregaTodo: all destination rows go back to the source before the destination
        ' is cleared.
        For cont = 0 To dgvDestino.RowCount - 1
            dgvFuente.Rows.Add(dgvDestino.Item(0, cont).Value, dgvDestino.Item(1, cont).Value, dgvDestino.Item(2, cont).Value, dgvDestino.Item(3, cont).Value)
        Next
        dgvDestino.Refresh()
        dgvFuente.Refresh()
        dgvDestino.Rows.Clear()
    End Sub

    Private Sub rdbFolios_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFolios.CheckedChanged
        ' Each radio handler unchecks the other two buttons itself and enables only its own
        ' inputs: combos, date pickers, or grids plus move buttons. Only the checked branch does
        ' anything, so the unchecking calls set off no further changes.
        If rdbFolios.Checked Then
            cmbFolioInicio.Enabled = True
            cmbFolioFinal.Enabled = True
            rdbFecha.Checked = False
            dtpFechaIni.Enabled = False
            dtpFechaFin.Enabled = False
            rdbSeleccion.Checked = False
            dgvFuente.Enabled = False
            dgvDestino.Enabled = False
            grbBotones.Enabled = False
        End If
    End Sub

    Private Sub rdbFecha_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFecha.CheckedChanged
        If rdbFecha.Checked Then
            cmbFolioInicio.Enabled = False
            cmbFolioFinal.Enabled = False
            rdbFolios.Checked = False
            dtpFechaIni.Enabled = True
            dtpFechaFin.Enabled = True
            rdbSeleccion.Checked = False
            dgvFuente.Enabled = False
            dgvDestino.Enabled = False
            grbBotones.Enabled = False
        End If
    End Sub

    Private Sub rdbSeleccion_CheckedChanged(sender As Object, e As EventArgs) Handles rdbSeleccion.CheckedChanged
        If rdbSeleccion.Checked Then
            rdbFolios.Checked = False
            cmbFolioInicio.Enabled = False
            cmbFolioFinal.Enabled = False
            rdbFecha.Checked = False
            dtpFechaIni.Enabled = False
            dtpFechaFin.Enabled = False
            dgvFuente.Enabled = True
            dgvDestino.Enabled = True
            grbBotones.Enabled = True
        End If
    End Sub

    Private Sub tsbAceptar_Click(sender As Object, e As EventArgs) Handles tsbAceptar.Click
        Try
            Dim dtValidados As New DataTable
            If rdbFolios.Checked Then
                ' An empty combo means cargarDatos found no folios to choose from.
                If cmbFolioInicio.Text = "" Then
                    MsgBox("No existen elementos para realizar el proceso")
                    Exit Sub
                End If
                Dim folioI As String = cmbFolioInicio.Text
                Dim folioF As String = cmbFolioFinal.Text

                ' If the text has no "-", IndexOf returns -1 and Substring throws. The Catch below
                ' then shows that exception's message.
                folioI = folioI.Substring(0, folioI.IndexOf("-"))
                folioF = folioF.Substring(0, folioF.IndexOf("-"))

                ' Equal start and end folios pass this check and select a single folio. The range
                ' query is inclusive at both ends.
                If CInt(folioI) > CInt(folioF) Then
                    MsgBox("El folio inicial debe ser menor al folio final")
                Else
                    ' Always queries admDocumentos/admMovimientos with CIDDOCUMENTODE=2, whatever
                    ' the system type. There is no state filter in this branch.
                    dtValidados = ICLSDevuelveDts.DevuelveDTS("m10.CIDMOVIMIENTO", "admDocumentos M8 inner join admMovimientos M10 on M8.CIDDOCUMENTO=m10.CIDDOCUMENTO", "where cfolio>=" & CInt(folioI) & " and cfolio<=" & CInt(folioF) & " and m8.CIDDOCUMENTODE=2", 0).Tables(0)
                End If
            ElseIf rdbFecha.Checked Then
                Dim fecha_ini As Date = dtpFechaIni.Value
                Dim fecha_fin As Date = dtpFechaFin.Value

                ' Only documents whose seguimiento state is 22 are picked here. Dates are compared
                ' as yyyyMMdd strings, so the pickers' times are dropped and both days are
                ' included.
                dtValidados = ICLSDevuelveDts.DevuelveDTS("M10.CIDMOVIMIENTO", "admDocumentos M08 inner join admMovimientos M10 on M08.CIDDOCUMENTO=M10.CIDDOCUMENTO inner join seguimiento SE on M08.CFOLIO=SE.cfolio", "where M08.CIDDOCUMENTODE=2 and SE.tipodoc='P' and estado=22 and M08.CFECHA>= '" & fecha_ini.ToString("yyyyMMdd") & "' and M08.CFECHA<='" & fecha_fin.ToString("yyyyMMdd") & "'", 0).Tables(0)
            ElseIf rdbSeleccion.Checked Then
                Dim foliosSel As String = Nothing
                ' Builds a comma list of bare folios: rows "1532->P" and "1540->P" give
                ' "1532,1540," and the trailing comma is removed below.
                For indice As Integer = 0 To dgvDestino.Rows.Count - 1
                    Dim folio As String = dgvDestino.Item(0, indice).Value
                    folio = folio.Substring(0, folio.IndexOf("-"))
                    foliosSel &= folio & ","
                Next
                ' With an empty destination grid foliosSel stays Nothing. In that case dtValidados
                ' remains the new column-less table, and the count check below reports no records.
                If foliosSel <> Nothing Then
                    foliosSel = foliosSel.Substring(0, foliosSel.Length - 1)
                    dtValidados = ICLSDevuelveDts.DevuelveDTS("m10.CIDMOVIMIENTO", "admDocumentos M8 inner join admMovimientos M10 on M8.CIDDOCUMENTO=m10.CIDDOCUMENTO", "where CFOLIO in (" & foliosSel & ") and m8.CIDDOCUMENTODE=2", 0).Tables(0)
                End If
            End If


            ' One update is sent per movement id. Setting CIMPORTEEXTRA1 to 0 stops these
            ' movements from matching the second schema's load query, which requires
            ' CIMPORTEEXTRA1=1.
            If dtValidados.Rows.Count > 0 Then
                For oPedido As Integer = 0 To dtValidados.Rows.Count - 1
                    IClsManttoTablas.operacion("update admMovimientos set CIMPORTEEXTRA1=0 where CIDMOVIMIENTO=" & dtValidados(oPedido)("CIDMOVIMIENTO"))
                Next
                MsgBox("El proceso terminó de forma satisfactoria")
            Else
                MsgBox("No existen registros para validar")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub tsbConsolidaCancelar_Click(sender As Object, e As EventArgs) Handles tsbConsolidaCancelar.Click
        Me.Close()
    End Sub

    Private Sub FrmUti03_HandleDestroyed(sender As Object, e As EventArgs) Handles MyBase.HandleDestroyed
        ' Disposes the form when its handle is destroyed, unless a dispose is already in progress.
        If Not Disposing Then MyBase.Dispose()
    End Sub
End Class
