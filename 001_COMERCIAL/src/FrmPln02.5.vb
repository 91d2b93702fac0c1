Imports COMERCIAL.ICLSBasedeDatos
Imports Newtonsoft.Json.Linq
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills cboOrdenP with the open production lots in state iEstadoComp: seguimiento rows with
    ''' padre '0' joined to planea_produccion rows with serie 1, a partida matching the folio digits
    ''' and bcierrecos not set. When bLimpiaD is 1, the detail fields and the grid are also cleared;
    ''' any other value leaves them as they are. Errors are shown in a message box and the method
    ''' returns without rethrowing.
    ''' </summary>
    Sub CARGARFOLIOS(ByRef bLimpiaD As Byte)
        Try

            Dim dtPlaneacionProduccion As DataTable
            ' The two queries return the same columns in two SQL dialects. The first uses xBase
            ' syntax (IIF, VAL, SUBSTR, .T.) and the second uses CASE, CONVERT and SUBSTRING. LOTE
            ' is orden, then folio, then '->' and tipodoc, with '_' and seriedoc appended when
            ' there is a series. For example, orden 15, folio "P01", tipodoc "P" and seriedoc "A"
            ' give "15P01->P_A".
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                dtPlaneacionProduccion = ICLSDevuelveDts.DevuelveDTS("IIF(seriedoc='', LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(PP.tipodoc)), LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(PP.tipodoc))+'_'+RTRIM(LTRIM(seriedoc))) as LOTE,cfechaex01,padre,S.estado,CIDMOVIM01,CANCEL_VIR,CODIGO,ORDEN,FOLIO,IDENT,SERIEDOC", "seguimiento S inner join planea_produccion PP on (S.cfolio=PP.orden and s.tipodoc=pp.tipodoc and s.SERIE=pp.SERIEDOC)", "where padre='0' and s.estado=" & iEstadoComp & " and pp.serie=1 and partida=VAL(SUBSTR(folio,2)) and pp.bcierrecos <> .T.").Tables("TBL1")
            Else
                ' Here partida is compared with the two characters that follow the first character
                ' of folio. The xBase branch instead takes everything after the first character.
                dtPlaneacionProduccion = ICLSDevuelveDts.DevuelveDTS("CASE WHEN (seriedoc=NULL or SERIEDOC='')  THEN LTRIM(RTRIM(str(orden)+folio+'->'+PP.tipodoc)) ELSE LTRIM(RTRIM(str(orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(PP.tipodoc))+'_'+RTRIM(LTRIM(seriedoc)) END as LOTE,cfechaex01,padre,S.estado,CIDMOVIM01,CANCEL_VIR,CODIGO,ORDEN,FOLIO,IDENT,SERIEDOC", "seguimiento S inner join planea_produccion PP on (S.cfolio=PP.orden and s.tipodoc=pp.tipodoc and s.SERIE=pp.SERIEDOC)", "where padre='0' and s.estado=" & iEstadoComp & " and pp.serie=1 and partida=convert(numeric,SUBSTRING(folio,2,2)) and pp.bcierrecos <> 1").Tables("TBL1")
            End If

            ' The whole table is bound to the combo. Other methods later change ValueMember so
            ' that SelectedValue reads a different column of the same selected row.
            cboOrdenP.DataSource = dtPlaneacionProduccion
            cboOrdenP.ValueMember = "SERIEDOC"
            ' With an empty table, SelectedValue is Nothing.
            txtSerieDoc.Text = cboOrdenP.SelectedValue
            If bLimpiaD = 1 Then
                LimpiaDatos()
                limpiaGridArr()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The search button is what loads the detail of the order selected in the combo.
    ''' </summary>
    Private Sub rbtBuscar_Click(sender As Object, e As EventArgs) Handles rbtBuscar.Click
        SeleccionaOrden()

    End Sub

    ''' <summary>
    ''' Changing the order refreshes the series and clears the details and the grid, so partidas of
    ''' the previous order are never left on screen. The user must search again to reload them.
    ''' </summary>
    Private Sub cboOrdenP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOrdenP.SelectedIndexChanged
        cboOrdenP.ValueMember = "SERIEDOC"
        txtSerieDoc.Text = cboOrdenP.SelectedValue
        LimpiaDatos()
        limpiaGridArr()
    End Sub

    ''' <summary>
    ''' Reads the selected combo row column by column, loads its observations and works out the
    ''' lot's state. Only when that state is 3 or 13 does it fill grdPartidas from the in-memory
    ''' tables dttPlaneaProd and dttProductos. For any other state it shows a message instead.
    ''' </summary>
    Private Sub SeleccionaOrden()
        Dim iEstadoMS As Integer
        Try
            Dim sClave As String
            Dim iFolio As Integer

            ICLSLlenaControl.Mensaje(Me.Mensajes, Me.Mensaje, "", 2)
            cboOrdenP.ValueMember = "SERIEDOC"
            txtSerieDoc.Text = cboOrdenP.SelectedValue
            ' Each ValueMember assignment redirects SelectedValue to another column, so every read
            ' must come right after its own assignment.
            cboOrdenP.ValueMember = "CFECHAEX01"
            txtFechaE.Text = cboOrdenP.SelectedValue
            cboOrdenP.ValueMember = "CIDMOVIM01"
            Dim iCIDMOVIM01 As String = cboOrdenP.SelectedValue
            cboOrdenP.ValueMember = "LOTE"
            Dim sTipoOrden As String = Trim(cboOrdenP.SelectedValue)
            ' For "15P01->P_A" this takes the single character after '>', giving "P". For
            ' "15P01->P" it takes the whole remainder, giving "P".
            If sTipoOrden.Contains("_") Then
                sTipoOrden = sTipoOrden.Substring(sTipoOrden.IndexOf(">") + 1, 1).Trim
            Else
                sTipoOrden = sTipoOrden.Substring(sTipoOrden.IndexOf(">") + 1).Trim
            End If

            ' The observations come from a different table for each system type. In the first two
            ' types they are loaded only for tipo "P". In the third type they are loaded for any
            ' tipo.
            If iCIDMOVIM01 <> Nothing Then
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    If sTipoOrden = "P" Or sTipoOrden = "P_" Then
                        txtobservaciones.Text = Trim(ICLSDevuelveDts.DevuelveValor("LEFT(COBSERVA01,150)", "MGW10010", "WHERE CIDMOVIM01==" & iCIDMOVIM01, "S"))
                    End If
                ElseIf OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                    If sTipoOrden = "P" Or sTipoOrden = "P_" Then
                        txtobservaciones.Text = ICLSDevuelveDts.DevuelveValor("COBSERVAMOV", "admMovimientos", "WHERE CIDMOVIMIENTO=" & iCIDMOVIM01, "S").Trim
                    End If
                Else
                    txtobservaciones.Text = ICLSDevuelveDts.DevuelveValor("comments", "docDocumentItem", "WHERE DocumentItemID=" & iCIDMOVIM01, "S").Trim

                End If
                ' The lookup returns the text "NULL" when the value is null, and that text is
                ' shown as blank.
                If txtobservaciones.Text = "NULL" Then txtobservaciones.Text = ""


                cboOrdenP.ValueMember = "LOTE"
                ' The series suffix is stripped and the result kept in the form field sLote, so
                ' "15P01->P_A" becomes "15P01->P".
                sLote = Trim(cboOrdenP.SelectedValue)
                If sLote.Contains("_") Then
                    sLote = sLote.Substring(0, sLote.IndexOf("_"))
                End If

                cboOrdenP.ValueMember = "ORDEN"
                Dim sFolio As String = cboOrdenP.SelectedValue
                sClave = ICLSDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S").Trim
                ' iFolio is the two characters that follow the first occurrence of sClave. With
                ' sClave "P", "15P01->P" gives "01", which is 1. If sClave is not found, IndexOf
                ' returns -1 and the first two characters are taken instead. Non-numeric text
                ' makes CInt throw, and the Catch below handles it.
                iFolio = CInt(sLote.Substring(sLote.IndexOf(sClave) + 1, 2))

                If sFolio Is Nothing = False Then
                    ' Mid is 1-based, so this is the sixth character from the end. In "15P01->P"
                    ' (length 8) that is position 3, "P". An "X" skips the lookup and the lot is
                    ' treated as state 3.
                    Dim cTipo As Char = Mid(sLote, Len(sLote) - 5, 1)
                    If cTipo <> "X" Then
                        sTipoOrden = sLote
                        ' The tipodoc used in the lookup is everything after '>' in the lot,
                        ' without the series.
                        sTipoOrden = sTipoOrden.Substring(sTipoOrden.IndexOf(">") + 1)
                        Dim dtConcepto As DataTable
                        ' Only the first matching row is used. If no row matches, iEstadoMS stays
                        ' 0 and lblEstadoM keeps its old text, so the code ends up showing the
                        ' message.
                        dtConcepto = ICLSDevuelveDts.DevuelveDTS("Clave, Ident", "tblconceptostk TC inner join seguimiento S on TC.ident=S.estado", " where S.cFolio=" & sFolio & " and ctipodoc=10 and S.tipodoc='" & sTipoOrden & "' and S.serie='" & txtSerieDoc.Text & "' and s.partida=" & iFolio).Tables("TBL1")
                        If dtConcepto.Rows.Count >= 1 Then
                            lblEstadoM.Text = Trim(dtConcepto.Rows(0)("Clave"))
                            iEstadoMS = dtConcepto.Rows(0)("Ident")
                        End If
                    Else
                        iEstadoMS = 3
                    End If
                    If iEstadoMS = 3 Or iEstadoMS = 13 Then
                        Dim sSerieDoc As String = txtSerieDoc.Text.Trim

                        ' This joins the planning rows to the products on product id and keeps the
                        ' rows of this order, series and partida. The rows are sorted by
                        ' ZSecuencia descending, then by SUFIJO and SERIE. ToArray builds the
                        ' objects once, so changes made to ASIGNA_T and TOTALPROD in the loop stay
                        ' in those same objects.
                        Dim queryCombined = (From OrdenProd In dttPlaneaProd.AsEnumerable
                                             Join Productos In dttProductos.AsEnumerable
                                             On OrdenProd("IDPRODU01") Equals Productos("CIDPRODU01")
                                             Where OrdenProd("ORDEN").ToString = sFolio And OrdenProd("SERIEDOC").ToString.Trim = sSerieDoc And Val(Mid(OrdenProd("FOLIO").ToString, 2)) = iFolio
                                             Order By OrdenProd("ZSecuencia") Descending, OrdenProd("SUFIJO"), OrdenProd("SERIE")
                                             Select New With {.CCODIGOP01 = Productos("CCODIGOP01"), .CNOMBREP01 = Productos("CNOMBREP01"), .ASIGNA_T = OrdenProd("ASIGNA_T"), .FINICIAL = OrdenProd("FINICIAL"),
                                                 .TINICIAL = OrdenProd("TINICIAL"), .FFINAL = OrdenProd("FFINAL"), .TFINAL = OrdenProd("TFINAL"), .SERIE = OrdenProd("SERIE"),
                                                 .IDPRODU01 = OrdenProd("IDPRODU01"), .CANTIDAD = OrdenProd("CANTIDAD"), .CANTIDAD_U = OrdenProd("CANTIDAD_U"), .RESERVADO = OrdenProd("RESERVADO"), .PRODUCIR = OrdenProd("PRODUCIR"),
                                                 .TOTALPROD = OrdenProd("TOTALPROD"), .MOLDE = OrdenProd("MOLDE"), .MAQUINA = OrdenProd("MAQUINA"), .BTCAMBIOM = OrdenProd("BTCAMBIOM"), .SUFIJO = OrdenProd("SUFIJO"),
                                                 .IDENT = OrdenProd("IDENT"), .CODIGO = OrdenProd("CODIGO"), .ORDEN = OrdenProd("ORDEN"), .FOLIO = OrdenProd("FOLIO"), .BMANTO = OrdenProd("BMANTO"),
                                                 .BNOLABORAL = OrdenProd("BNOLABORAL"), .PXHORA = OrdenProd("PXHORA").ToString, .PROCESO = OrdenProd("PROCESO"), .SECCION = OrdenProd("SECCION"), .UNIDAD = OrdenProd("UNIDAD"), .PADRE = OrdenProd("PADRE"),
                                                 .RECHUMANO = OrdenProd("RECHUMANO"), .MRP = OrdenProd("MRP"), .CTEXTOEX01 = Productos("CTEXTOEX01"), .CIMPORTE01 = Productos("CIMPORTE01"), .CANCEL_VIR = OrdenProd("CANCEL_VIR"), .IDPRODU01B = OrdenProd("IDPRODU01B"),
                                                 .PRODUCTO = OrdenProd("PRODUCTO"), .CFECHAEX01 = OrdenProd("CFECHAEX01"), .DURHORAS = OrdenProd("DURHORAS"), .HORAS_EXT = OrdenProd("HORAS_EXT"), .CIDVALOR04 = Productos("CIDVALOR04"), .CIDMOVIM01 = OrdenProd("CIDMOVIM01"), .DIAS = OrdenProd("DIAS"), .TURNOS = OrdenProd("TURNOS"),
                                                 .TURNO_EX = OrdenProd("TURNO_EX"), .SALIDA_ACT = OrdenProd("SALIDA_ACT"), .GOP = OrdenProd("GOP"), .ZSECUENCIA = OrdenProd("ZSecuencia"), .MOVDESTINO = OrdenProd("MOVDESTINO"), .TMUERTO = OrdenProd("TMUERTO"), .TIPODOC = OrdenProd("TIPODOC")}).ToArray()

                        Dim iIdProducc As Integer
                        Dim dTotalProducir As Double
                        Dim dRestante As Double
                        Dim iMovDestino As Integer
                        Dim sProceso As String
                        Dim sIniciaT As String
                        For Each Ord In queryCombined
                            iIdProducc = Ord.IDPRODU01
                            sProceso = Ord.PROCESO
                            dTotalProducir = Ord.CANTIDAD
                            iMovDestino = Ord.MOVDESTINO
                            sIniciaT = Ord.TINICIAL
                            ' Only rows with SECCION of zero or below are checked. Remaining
                            ' equals CANTIDAD minus (sum of producir plus sum of reservado). For
                            ' example, 100 - (60 + 40) = 0, which marks the row assigned and sets
                            ' TOTALPROD to 0. If the sums reach 120, TOTALPROD becomes -20. A
                            ' MOVDESTINO of 1 or more also marks the row assigned.
                            If Ord.SECCION <= 0 Then
                                Dim sSuma As String = ICLSDevuelveDts.DevuelveValor("sum(producir)+sum(reservado)", "planea_produccion", "WHERE orden=" & Ord.ORDEN & " AND idprodu01=" & Ord.IDPRODU01 & " AND tipodoc='" & Ord.TIPODOC & "'", "S").Trim
                                If sSuma = "NULL" Then
                                    sSuma = "0"
                                End If
                                dRestante = dTotalProducir - CDbl(sSuma)
                                If dRestante <= 0 Then
                                    Ord.ASIGNA_T = True
                                    Ord.TOTALPROD = dRestante
                                End If
                                If iMovDestino >= 1 Then
                                    Ord.ASIGNA_T = True
                                End If
                            End If
                        Next

                        ' Column indexes follow the property order of the Select: 1 is CNOMBREP01
                        ' and 2 is ASIGNA_T. Reordering that Select would move different columns.
                        grdPartidas.DataSource = queryCombined.ToArray()
                        grdPartidas.Columns(2).DisplayIndex = 6
                        grdPartidas.Columns(1).DisplayIndex = 4
                        ICLSLlenaControl.TrimDataGridView(Me.grdPartidas)
                        grdPartidas.ClearSelection()
                        txtSufijo.Text = "0"
                        ' Rows with neither a start date nor an end date get blank times and
                        ' BMANTO set to False. The xBase branch detects those rows by comparing
                        ' with a fixed date literal, and the other branch by checking for DBNull.
                        For i = 0 To grdPartidas.RowCount - 1
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                If grdPartidas("FFINAL", i).Value = "30/12/1899" And grdPartidas("FINICIAL", i).Value = "30/12/1899" Then
                                    grdPartidas("TINICIAL", i).Value = ""
                                    grdPartidas("TFINAL", i).Value = ""
                                    grdPartidas("BMANTO", i).Value = False
                                End If
                            Else
                                If grdPartidas("FFINAL", i).Value Is DBNull.Value And grdPartidas("FINICIAL", i).Value Is DBNull.Value Then
                                    grdPartidas("TINICIAL", i).Value = ""
                                    grdPartidas("TFINAL", i).Value = ""
                                    grdPartidas("BMANTO", i).Value = False
                                End If
                            End If
                        Next
                    Else
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "La orden de Producción no se encuentra en el area de responsabilidad correspondiente", 3)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' A click anywhere on the grid hands off to SeleccionaReg. Any error it raises is shown in a
    ''' message box instead of propagating.
    ''' </summary>
    Private Sub grdPartidas_Click(sender As Object, e As EventArgs) Handles grdPartidas.Click
        Try
            SeleccionaReg()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

End Class
