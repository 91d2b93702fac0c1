' Lets the user pick a range of production-plan orders and a range of products through a shared
' lookup dialog. catOrden queries parent orders of two document kinds for the month in cmbMes2 and
' year in nudAnio2, merges and sorts them, and opens the lookup with ICLSConfiguraControl.BuscaF3.
' catProd does the same for parent products. Both seed the dialog through OdbConnection.sTextoF3
' and clear it afterwards, then read the pick back from FrmGen002_Busquedas.GDescripcion and
' GCodigo. The start pick must come first, because the end-order queries use iInicio as their
' lower bound and the end-product query needs txtProdIni.
Partial Public Class FrmGen29
    Inherits System.Windows.Forms.Form

    Private Sub catOrden(ByVal tipo As String)
        Try
            Dim sPeriodo As String
            ' Zero-pads the one-based month so it fits the date text. Index 2 gives 3 and so "03",
            ' while index 10 gives 11 and so "11". With no month selected the index is -1, which
            ' gives month 0; DaysInMonth then throws, and the Catch below handles it.
            If Me.cmbMes2.SelectedIndex + 1 < 10 Then sPeriodo = "0" & Me.cmbMes2.SelectedIndex + 1 Else sPeriodo = Me.cmbMes2.SelectedIndex + 1

            Dim dtTemp As DataTable = Nothing
            Dim dtOrdenes As DataTable = Nothing
            ' The first system type uses IIF and {^yyyy/mm/dd} date literals. The second uses CASE
            ' and 'yyyymmdd' strings. The month's last day comes from Date.DaysInMonth, so
            ' February of a leap year ends on 29.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                ' "inicio" lists the whole month. The end lookup adds orden >= iInicio, so the
                ' list only offers orders at or after the chosen start.
                If tipo = "inicio" Then
                    ' Gets plan rows of type 'P' whose folio matches a document with CIDDOCUM02 =
                    ' 2 dated in the month. The description is orden and folio, then '->' and
                    ' tipodoc, with '_' and seriedoc added only when seriedoc is not empty.
                    dtOrdenes = iclsDevuelveDts.DevuelveDTS("orden codigo,IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))) descripcion,ident identificador", "planea_produccion PP inner join mgw10008 M08 on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where padre='0' and M08.CIDDOCUM02=2  and CFECHA between {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/01} and {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/" & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "}", 2).Tables("planea_produccion")
                    ' Gets plan rows of type 'OP' that match transacciodocto rows with concep
                    ' 'OP'. Their text fecha is turned into a date with ctod before the range
                    ' test.
                    dtTemp = iclsDevuelveDts.DevuelveDTS("orden codigo,IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))) descripcion,ident identificador", "planea_produccion PP inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where padre='0' and TD.concep='OP' and  ctod(fecha) between {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/01} and {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/" & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "}", 2).Tables("planea_produccion")
                Else
                    dtOrdenes = iclsDevuelveDts.DevuelveDTS("orden codigo,IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))) descripcion,ident identificador", "planea_produccion PP inner join mgw10008 M08 on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where padre='0' and M08.CIDDOCUM02=2  and CFECHA between {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/01} and {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/" & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "}  and orden >=" & Me.iInicio, 2).Tables("planea_produccion")
                    dtTemp = iclsDevuelveDts.DevuelveDTS("orden codigo,IIF(seriedoc='',RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)),RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc))+'_'+RTRIM(LTRIM(seriedoc))) descripcion,ident identificador", "planea_produccion PP inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where padre='0' and TD.concep='OP' and  ctod(fecha) between {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/01} and {^" & Me.nudAnio2.Value & "/" & sPeriodo & "/" & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "} and orden >=" & Me.iInicio, 2).Tables("planea_produccion")
                End If

            ElseIf OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                If tipo = "inicio" Then
                    dtOrdenes = iclsDevuelveDts.DevuelveDTS("orden codigo,CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END descripcion,ident identificador", "planea_produccion PP inner join admDocumentos M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where padre='0' and M08.CIDDOCUMENTODE=2  and CFECHA between '" & Me.nudAnio2.Value & sPeriodo & "01' and '" & Me.nudAnio2.Value & sPeriodo & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "'", 2).Tables("planea_produccion")
                    ' Style 103 in CONVERT reads TD.fecha as dd/mm/yyyy text before it is compared
                    ' with the yyyymmdd bounds.
                    dtTemp = iclsDevuelveDts.DevuelveDTS("orden codigo,CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END descripcion,ident identificador", "planea_produccion PP inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where padre='0' and TD.concep='OP' and  CONVERT(date,TD.fecha,103) between '" & Me.nudAnio2.Value & sPeriodo & "01' and '" & Me.nudAnio2.Value & sPeriodo & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "'", 2).Tables("planea_produccion")
                Else
                    ' The CASE also treats a NULL seriedoc as empty, so such rows get no '_'
                    ' suffix.
                    dtOrdenes = iclsDevuelveDts.DevuelveDTS("orden codigo,CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END descripcion,ident identificador", "planea_produccion PP inner join admDocumentos M08  on PP.orden=M08.CFOLIO and PP.tipodoc='P'", "where padre='0' and M08.CIDDOCUMENTODE=2  and CFECHA between '" & Me.nudAnio2.Value & sPeriodo & "01' and '" & Me.nudAnio2.Value & sPeriodo & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "' and orden >=" & Me.iInicio, 2).Tables("planea_produccion")
                    dtTemp = iclsDevuelveDts.DevuelveDTS("orden codigo,CASE WHEN (seriedoc='' or seriedoc is NULL) THEN RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc)) ELSE RTRIM(LTRIM(STR(orden)+PP.folio))+'->'+RTRIM(LTRIM(tipodoc+'_'+seriedoc)) END descripcion,ident identificador", "planea_produccion PP inner join transacciodocto TD  on PP.orden=TD.FOLIO and PP.tipodoc='OP'", "where padre='0' and TD.concep='OP' and  CONVERT(date,TD.fecha,103) between '" & Me.nudAnio2.Value & sPeriodo & "01' and '" & Me.nudAnio2.Value & sPeriodo & Date.DaysInMonth(System.Convert.ToInt32(Me.nudAnio2.Value), Me.cmbMes2.SelectedIndex + 1) & "' and orden >=" & Me.iInicio, 2).Tables("planea_produccion")
                End If
            Else

                ' This branch only sets the shared lookup fields on OdbConnection to product
                ' columns and a condition. It loads neither order table.
                OdbConnection.GCampo1 = "ProductKey"
                OdbConnection.GCampo2 = "ProductName"
                OdbConnection.GCampo3 = "ProductID"
                OdbConnection.Gtabla = "orgProduct"
                OdbConnection.GCondicion = "Where (DiscontinuedOn IS NULL or DiscontinuedOn >= GETDATE()) and ProductTypeID = 2 and "
            End If
            ' Both queries use the aliases codigo, descripcion and identificador, so merging adds
            ' the 'P' rows to the 'OP' rows in the same columns.
            dtTemp.Merge(dtOrdenes)
            dtTemp.DefaultView.Sort = "codigo asc"
            ' ToTable makes a copy sorted by order number, so the lookup shows both kinds mixed in
            ' codigo order and not grouped by query.
            dtTemp = dtTemp.DefaultView.ToTable

            ' Seeds the lookup with the text already in the box being edited.
            If tipo = "inicio" Then
                OdbConnection.sTextoF3 = Me.txtOrdIni.Text
            Else
                OdbConnection.sTextoF3 = Me.txtOrdFin.Text
            End If


            If tipo = "inicio" Then
                ' The lookup's result comes back through FrmGen002_Busquedas. sTextoF3 is cleared
                ' straight after, so a later lookup does not start with old text.
                ICLSConfiguraControl.BuscaF3(Me.txtOrdIni, 16, 2, dtTemp)
                OdbConnection.sTextoF3 = ""
                Me.txtOrdIni.Text = FrmGen002_Busquedas.GDescripcion
                ' iInicio changes only when something was picked. An empty description keeps the
                ' earlier start, which the end query then still uses.
                If Me.txtOrdIni.Text <> "" Then iInicio = FrmGen002_Busquedas.GCodigo
            Else
                ICLSConfiguraControl.BuscaF3(Me.txtOrdFin, 18, 6, dtTemp)
                OdbConnection.sTextoF3 = ""
                Me.txtOrdFin.Text = FrmGen002_Busquedas.GDescripcion
                ' iFinal is updated the same way, only on a non-empty pick.
                If Me.txtOrdFin.Text <> "" Then iFinal = FrmGen002_Busquedas.GCodigo
            End If
        Catch ex As Exception
            ' A failure in a query, a date or the lookup only shows its message and leaves the
            ' boxes unchanged.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists products that appear as parents (padre = '0') in estruc_producto. The column and table
    ''' names are chosen with IIf for each system type, and the results are ordered by product code.
    ''' </summary>
    Private Sub catProd(ByVal sTipo As String)
        Try
            Dim dt As DataTable

            If sTipo = "inicio" Then
                ' The start list has no lower bound. The table read back is picked with the same
                ' IIf test used for the query.
                dt = iclsDevuelveDts.DevuelveDTS(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "ccodigop01 codigo," & "cnombrep01 descripcion,cidprodu01 identificador", "CCODIGOPRODUCTO codigo,CNOMBREPRODUCTO descripcion,CIDPRODUCTO identificador"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10005 M05 INNER JOIN estruc_producto EP on M05.cidprodu01=EP.idprodu01", "admProductos M05 inner join estruc_producto EP on M05.CIDPRODUCTO=EP.idprodu01"), "WHERE EP.padre='0' ORDER BY " & IIf(OdbConnection.sTipoSistema = "AdminPAQ", "ccodigop01", "ccodigoproducto"), 2).Tables(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10005", "admProductos"))
            Else
                ' The end lookup needs a start code, because that code becomes its lower bound.
                ' Without one it warns and returns before running a query.
                If Me.txtProdIni.Text = "" Then
                    MsgBox("Debe de introducir el código de producto inical")
                    Exit Sub
                End If

                ' Single quotes in the start code are doubled so the code stays inside the SQL
                ' literal. For example O'B becomes O''B, and the query only returns codes >= that
                ' value.
                dt = iclsDevuelveDts.DevuelveDTS(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "ccodigop01 codigo," & "cnombrep01 descripcion,cidprodu01 identificador", "CCODIGOPRODUCTO codigo,CNOMBREPRODUCTO descripcion,CIDPRODUCTO identificador"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10005 M05 INNER JOIN estruc_producto EP on M05.cidprodu01=EP.idprodu01", "admProductos M05 inner join estruc_producto EP on M05.CIDPRODUCTO=EP.idprodu01"), "WHERE EP.padre='0' " & IIf(OdbConnection.sTipoSistema = "AdminPAQ", "and ccodigop01>='" & Me.txtProdIni.Text.Replace("'", "''") & "' ORDER BY ccodigop01", "and ccodigoproducto>='" & Me.txtProdIni.Text.Replace("'", "''") & "' ORDER BY ccodigoproducto"), 1).Tables(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10005", "admProductos"))
            End If

            If sTipo = "inicio" Then
                OdbConnection.sTextoF3 = Me.txtProdIni.Text
            Else
                OdbConnection.sTextoF3 = Me.txtProdFin.Text
            End If

            If sTipo = "inicio" Then
                ICLSConfiguraControl.BuscaF3(Me.txtProdIni, 21, 14, dt)
                OdbConnection.sTextoF3 = ""
                ' Product boxes take the chosen code (GCodigo), while order boxes show the
                ' description.
                Me.txtProdIni.Text = FrmGen002_Busquedas.GCodigo
            Else
                ICLSConfiguraControl.BuscaF3(Me.txtProdFin, 16, 10, dt)
                OdbConnection.sTextoF3 = ""
                Me.txtProdFin.Text = FrmGen002_Busquedas.GCodigo
            End If
        Catch ex As Exception
            ' Any error is only shown to the user, and the product boxes keep their previous text.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
