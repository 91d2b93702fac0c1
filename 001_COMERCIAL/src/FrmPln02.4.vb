' Loads the planning screen's working data into form-level tables and handles the events that
' switch which folios are listed. cargarDatos picks one of three database schemas from
' sTipoSistema and aliases every column to one shared set of names, so later code reads the same
' shape whatever the back end. It builds dttPlaneaProd from tracked planning rows, then appends
' the rows with folios starting with 'X' and the OP order rows. Last it fills the unit and process
' lookups. The radio-button handlers set iEstadoComp before calling CARGARFOLIOS, so that field is
' already set when the folios are reloaded.
Imports CONTPAQ_Classes
Imports System.Resources
Imports MKLibrerias.MKBaseDatos
Imports SAT_Clases_Financiero
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dttProductos, dttPlaneaProd, DTTM26 and dttProcesos in that order, inside one Try. If
    ''' a query throws, the message is shown and every table after it keeps whatever it held before.
    ''' </summary>
    Private Sub cargarDatos()
        Try
            ' Taking the server date minus one day and passing it through a short-date string
            ' drops the time of day, which leaves yesterday's date at midnight. It is the cutoff
            ' for movement extra-dates in the first two schema branches.
            Dim fini As Date = FormatDateTime(ICLSLlenaControl.FechaServer().AddDays(-1), DateFormat.ShortDate)
            ' Reads a client id from tblconfiguraciontk (ctipodoc 101, ident 25). The order
            ' filters below keep that client's documents only when their movement date is on or
            ' after fini, and the third branch excludes that client outright.
            Dim idclien As Integer = ICLSDevuelveDts.DevuelveValor("Valor", "tblconfiguraciontk", "Where ctipodoc=101 and ident=25", "I")

            ' All three branches alias their columns to the first schema's names (CIDPRODU01,
            ' Ccodigop01, ...). The third branch fills the missing extras with 0 or '' so the
            ' table keeps the same columns.
            If sTipoSistema = "AdminPAQ" Then
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.CIDPRODU01, M5.Ccodigop01, M5.Cnombrep01, M5.CIMPORTE01, M5.Cimporte02, M5.CTEXTOEX01, M5.CIDVALOR04, M5.CIDUNIDA01", "MGW10005 m5", " Where CTIPOPRO01=1 and CSTATUSP01=1").Tables(0)
            ElseIf sTipoSistema = "LORLEREL I COMERCIAL" Then
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.CIDPRODUCTO as CIDPRODU01, M5.Ccodigoproducto as Ccodigop01, M5.Cnombreproducto as Cnombrep01, M5.CIMPORTEEXTRA1 as CIMPORTE01, M5.CIMPORTEEXTRA2 Cimporte02, M5.CTEXTOEXTRA1 as CTEXTOEX01, M5.CIDVALORCLASIFICACION4 as CIDVALOR04, M5.CIDUNIDADBASE as CIDUNIDA01", "admProductos m5", " Where CTIPOPRODUCTO=1 and CSTATUSPRODUCTO=1").Tables(0)
            Else
                ' In this branch the unit column is the engRefCombo ComboID of the product's unit,
                ' which matches the ComboID key loaded into DTTM26 below.
                dttProductos = ICLSDevuelveDts.DevuelveDTS("M5.ProductID as CIDPRODU01, M5.ProductKey as Ccodigop01, M5.ProductName as Cnombrep01, 0 as CIMPORTE01,0 Cimporte02,'' as CTEXTOEX01,0 as CIDVALOR04,ComboID as CIDUNIDA01", "orgProduct M5 inner join engRefCombo on M5.Unit=engRefCombo.ItemValue", "where CboGroupName='ProductUnits' and ProductTypeID<>4").Tables(0)
            End If

            If sTipoSistema = "AdminPAQ" Then
                ' The fini literal is written as {^yyyy/MM/dd}. The braces and caret pass through
                ' the .NET format unchanged, which gives a strict date literal for the xBase-style
                ' query.
                Dim dttCantidad As DataTable = ICLSDevuelveDts.DevuelveDTS("P.CANTIDAD", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON P.ORDEN=S.CFOLIO LEFT JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE (S.ESTADO=21 OR S.ESTADO=22) AND P.ORDEN IN (SELECT M8.CFOLIO FROM MGW10008 M8 LEFT JOIN MGW10010 M10 ON STR(M8.CIDDOCUM01,11,0)=STR(M10.CIDDOCUM01,11,0) WHERE M8.CIDDOCUM02=2 AND M8.CCANCELADO=0 AND (M8.CUNIDADE01>=0.001 OR M8.CIMPORTE02=1) AND (M10.CFECHAEX01>= " & fini.ToString("{^yyyy/MM/dd}") & " OR M8.CIDCLIEN01<> " & idclien & "))").Tables(0)
                ' Keeps planning rows whose SEGUIMIENTO state is 21 or 22 with tipodoc 'P', and
                ' whose order belongs to an uncancelled document of concept sIdConcep. That
                ' document must have at least 0.001 pending units or extra amount 2 equal to 1. It
                ' must also pass the date-or-client test.
                dttPlaneaProd = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,ALLTRIM(P.PADRE) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM, P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,(ALLTRIM(STR(P.ORDEN))+ALLTRIM(P.FOLIO)+'->'+ALLTRIM(P.tipodoc)) AS LOTE, .F. AS ASIGNA_T, S.ESTADO, PS.GOP, PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc,P.seriedoc,PARTIDA", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON (P.ORDEN=S.CFOLIO and P.seriedoc=S.serie) LEFT JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE (S.ESTADO=21 OR S.ESTADO=22) and (S.tipodoc=P.tipodoc and S.serie=P.seriedoc) and P.tipodoc='P'  AND P.ORDEN IN (SELECT M8.CFOLIO FROM MGW10008 M8 LEFT JOIN MGW10010 M10 ON STR(M8.CIDDOCUM01,11,0)=STR(M10.CIDDOCUM01,11,0) WHERE M8.CIDCONCE01=" & sIdConcep & " AND M8.CCANCELADO=0 AND (M8.CUNIDADE01>=0.001 OR M8.CIMPORTE02=1) AND (M10.CFECHAEX01>= " & fini.ToString("{^yyyy/MM/dd}") & " OR M8.CIDCLIEN01<> " & idclien & "))").Tables(0)
                ' Selects planning rows whose folio starts with 'X' and whose own ESTADO is 0.
                ' ESTADO is returned as a constant 22, so these rows look like state-22 orders
                ' once merged, even though they have no SEGUIMIENTO match.
                dttPlaneaProdOA = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,ALLTRIM(P.PADRE) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM,P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,(ALLTRIM(STR(P.ORDEN))+ALLTRIM(P.FOLIO)+'->'+ALLTRIM(P.tipodoc)) AS LOTE, .F. AS ASIGNA_T, 22 as ESTADO, PS.GOP, PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc,P.seriedoc", "PLANEA_PRODUCCION P inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE SUBSTR(Folio,1,1)='X' AND P.ESTADO=0").Tables(0)
            ElseIf sTipoSistema = "LORLEREL I COMERCIAL" Then
                ' Same filter as the first branch, but with the newer document and movement
                ' tables. Here the date is compared as a 'yyyyMMdd' string instead of a date
                ' literal.
                dttPlaneaProd = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,RTRIM(LTRIM(P.PADRE)) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM, P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,RTRIM(LTRIM(STR(P.ORDEN)+P.FOLIO))+'->'+P.tipodoc AS LOTE,0 AS ASIGNA_T, S.ESTADO,PS.GOP, PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc,P.seriedoc,partida", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON (P.ORDEN=S.CFOLIO and P.seriedoc=S.serie) LEFT JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE (S.ESTADO=21 OR S.ESTADO=22) and S.tipodoc=P.tipodoc and S.serie=P.seriedoc and P.tipodoc='P' AND P.ORDEN IN (SELECT M8.CFOLIO FROM admDocumentos M8 LEFT JOIN admMovimientos M10 ON M8.CIDDOCUMENTO=M10.CIDDOCUMENTO WHERE M8.CIDCONCEPTODOCUMENTO=" & sIdConcep & " AND M8.CCANCELADO=0 AND (M8.CUNIDADESPENDIENTES>=0.001 OR M8.CIMPORTEEXTRA2=1) AND (M10.CFECHAEXTRA>= '" & fini.ToString("yyyyMMdd") & "' OR M8.CIDCLIENTEPROVEEDOR<> " & idclien & "))").Tables(0)
                dttPlaneaProdOA = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,P.PADRE AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM,P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,RTRIM(LTRIM(STR(P.ORDEN)+P.FOLIO))+'->'+P.tipodoc AS LOTE,0 AS ASIGNA_T,22 as ESTADO,PS.GOP,PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc,P.seriedoc", "PLANEA_PRODUCCION P inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE folio like 'X%' AND P.ESTADO=0").Tables(0)

            Else
                ' Unlike the other branches, the order subquery filters by document type, module
                ' and the company iIdEmpresa and excludes idclien entirely, with no date cutoff.
                ' The Procesos join is inner, so rows without a matching process are dropped.
                dttPlaneaProd = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,RTRIM(LTRIM(P.PADRE)) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM, P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,RTRIM(LTRIM(STR(P.ORDEN)+P.FOLIO))+'->'+P.tipodoc AS LOTE,0 AS ASIGNA_T, S.ESTADO,PS.GOP, PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc,P.seriedoc,partida", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON (P.ORDEN=S.CFOLIO) inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE (S.ESTADO=21 OR S.ESTADO=22) and S.tipodoc=P.tipodoc and S.serie=P.seriedoc and P.tipodoc='P'  AND P.ORDEN IN (SELECT M8.FOLIO FROM docDocument M8 LEFT JOIN docDocumentItem M10 ON M8.DocumentID=M10.DocumentID WHERE DocumentTypeID=40 and ModuleID=967 and OwnedBusinessEntityID=" & iIdEmpresa & " AND M8.BusinessEntityID <>" & idclien & ")").Tables(0)
                dttPlaneaProdOA = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,P.PADRE AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM,P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,RTRIM(LTRIM(STR(P.ORDEN)+P.FOLIO))+'->'+P.tipodoc AS LOTE,0 AS ASIGNA_T,22 as ESTADO,PS.GOP,PS.SECUENCIA as ZSecuencia, P.MOVDESTINO, P.TMUERTO,P.tipodoc", "PLANEA_PRODUCCION P inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE", "WHERE folio like 'X%' AND P.ESTADO=0").Tables(0)
            End If

            ' Rows are copied by position through ItemArray, so each merged query's column list
            ' must keep the same order as dttPlaneaProd's columns.
            For i As Integer = 0 To dttPlaneaProdOA.Rows.Count - 1
                dttPlaneaProd.Rows.Add(dttPlaneaProdOA.Rows(i).ItemArray)
            Next

            ' ASIGNA_T must come back as false. The xBase back end needs the logical literal .F.,
            ' while the SQL back ends use 0.
            Dim Es As String
            Dim dttOrdenesOP As DataTable
            If sTipoSistema = "AdminPAQ" Then
                Es = ".F."
            Else : Es = "0"
            End If
            If sTipoSistema = "AdminPAQ" Then
                ' OP rows are joined to SEGUIMIENTO on order, series and partida. Characters 2 and
                ' 3 of the folio are read as a number and matched to PARTIDA, so a folio "X03..."
                ' matches partida 3. They also need a transacciodocto entry with the same folio,
                ' concept and series.
                dttOrdenesOP = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,RTRIM(LTRIM(P.PADRE)) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM, P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,(RTRIM(LTRIM(STR(P.ORDEN)))+RTRIM(LTRIM(P.FOLIO))+'->'+RTRIM(LTRIM(P.tipodoc))) AS LOTE," & Es & " AS ASIGNA_T,S.ESTADO,PS.GOP,PS.SECUENCIA as ZSecuencia,P.MOVDESTINO,P.TMUERTO,P.tipodoc,P.seriedoc,partida", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON (P.ORDEN=S.CFOLIO and P.seriedoc=S.serie and VAL(SUBSTR(folio,2,2))=PARTIDA) inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE INNER JOIN transacciodocto TD on (P.orden=TD.folio and P.Tipodoc=TD.concep and P.seriedoc=TD.serie)", "WHERE (S.ESTADO=21 OR S.ESTADO=22) and S.tipodoc='OP' and (S.tipodoc=P.tipodoc and S.serie=P.seriedoc and P.seriedoc=TD.serie)").Tables(0)
            Else
                ' Same OP query for the SQL back ends. SUBSTRING gives the two characters as text
                ' for the PARTIDA comparison. Only this branch sorts, by process sequence, suffix
                ' and series, so appended OP rows keep that order here.
                dttOrdenesOP = ICLSDevuelveDts.DevuelveDTS("P.IDENT,P.CIDMOVIM01,P.ORDEN,P.FOLIO,P.CFECHAEX01,P.SERIE,P.SUFIJO,P.IDPRODU01,P.CNOMBREP01,P.PROCESO,P.SECCION,P.UNIDAD,P.CANTIDAD,P.CANTIDAD_U,P.RESERVADO,P.TOTALPROD,P.PRODUCIR,P.PXHORA,P.DURHORAS,P.HORAS_EXT,P.RECHUMANO,RTRIM(LTRIM(P.PADRE)) AS PADRE,P.CODIGO,P.PRODUCTO,P.FINICIAL,P.TINICIAL,P.FFINAL,P.TFINAL,P.FECH_PROD,P.MOLDE,P.MAQUINA,P.BTCAMBIOM, P.BNOLABORAL,P.BMANTO,P.DIAS,P.TURNOS,P.TURNO_EX,P.MRP,P.SALIDA_ACT,P.BAUTOR,P.ENT_PROD,P.MPRESERVA,P.CANCEL_VIR,P.STATORD,P.FCIERRE,P.IDPRODU01B,(RTRIM(LTRIM(STR(P.ORDEN)))+RTRIM(LTRIM(P.FOLIO))+'->'+RTRIM(LTRIM(P.tipodoc))) AS LOTE," & Es & " AS ASIGNA_T,S.ESTADO,PS.GOP,PS.SECUENCIA as ZSecuencia,P.MOVDESTINO,P.TMUERTO,P.tipodoc,P.seriedoc,partida", "PLANEA_PRODUCCION P INNER JOIN SEGUIMIENTO S ON (P.ORDEN=S.CFOLIO and P.seriedoc=S.serie and SUBSTRING(P.folio,2,2)=PARTIDA) inner JOIN Procesos PS ON P.PROCESO = PS.CLAVE INNER JOIN transacciodocto TD on (P.orden=TD.folio and P.Tipodoc=TD.concep and P.seriedoc=TD.serie)", "WHERE (S.ESTADO=21 OR S.ESTADO=22) and S.tipodoc='OP' and (S.tipodoc=P.tipodoc and S.serie=P.seriedoc and P.seriedoc=TD.serie) order by ZSecuencia,sufijo,P.serie").Tables(0)
            End If

            ' OP rows are appended after the 'X' rows, so dttPlaneaProd holds tracked orders
            ' first, then 'X' folios, then OP orders.
            For i As Integer = 0 To dttOrdenesOP.Rows.Count - 1
                dttPlaneaProd.Rows.Add(dttOrdenesOP.Rows(i).ItemArray)
            Next


            If sTipoSistema = "AdminPAQ" Then
                ' The unit lookup is keyed by unit id, and the name is always aliased to
                ' CNOMBREU01 so display code reads one column name.
                DTTM26 = ICLSDevuelveDts.DevuelveDTS("CIDUNIDAD, CNOMBREU01", "MGW10026").Tables(0)
            ElseIf sTipoSistema = "LORLEREL I COMERCIAL" Then
                DTTM26 = ICLSDevuelveDts.DevuelveDTS("CIDUNIDAD,CNOMBREUNIDAD as CNOMBREU01", "admUnidadesMedidaPeso").Tables(0)
            Else
                ' In this branch the key column is ComboID, not CIDUNIDAD. It matches the
                ' CIDUNIDA01 value produced by the third product query.
                DTTM26 = ICLSDevuelveDts.DevuelveDTS("ComboID,ItemValue as CNOMBREU01", "engRefCombo", "where CboGroupName='ProductUnits'").Tables(0)
            End If
            ' Process keys with their GOP value, loaded the same way for every schema.
            dttProcesos = ICLSDevuelveDts.DevuelveDTS("CLAVE, GOP", "PROCESOS").Tables(0)


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the bgwPedidos worker ends. It re-enables the form's controls through
    ''' BloqueaControl(Me, False) and passes an empty string to Mensaje to blank the status text.
    ''' </summary>
    Private Sub bgwPedidos_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPedidos.RunWorkerCompleted
        ICLSLlenaControl.BloqueaControl(Me, False)
        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked. The Checked
    ''' test means that only the newly selected button sets iEstadoComp and reloads, so one switch
    ''' triggers one load.
    ''' </summary>
    Private Sub rbtAsignar_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAsignar.CheckedChanged
        If rbtAsignar.Checked Then
            ' State 21 is set before CARGARFOLIOS runs so the load sees it. CARGARFOLIOS is then
            ' called with mode 0.
            iEstadoComp = 21
            CARGARFOLIOS(0)
        End If
    End Sub

    Private Sub rbtAceptado_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAceptado.CheckedChanged
        If rbtAceptado.Checked Then
            ' This option sets state 11 and calls CARGARFOLIOS with mode 1, again setting the
            ' state before the load.
            iEstadoComp = 11
            CARGARFOLIOS(1)
        End If
    End Sub

End Class
