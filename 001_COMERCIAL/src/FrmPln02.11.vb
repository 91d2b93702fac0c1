' Builds a grouped report for the selected production lot when the "Agrupado" context-menu entry
' is clicked. It reads the chosen lot, machine, mold and current grid row, then looks up the
' order's client, using tables that depend on the system type and on whether the lot suffix is
' "OP". It scales every planned quantity by the lot share, joins planned lines with products and
' units, binds the rows to dgvRpt and calls rptAgrupadoPorMP with a pipe-delimited header.
' Afterwards it reads the product structure weights and looks for a child line classed 14 to
' collect the lines sharing its TIPO. Any exception ends the handler with a message box.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ServiceModel.Description
Imports Comercial.FrmPrincipal
Imports iTextSharp.text
Imports iTextSharp.text.pdf


#End Region

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

#Region "Menu Contextual"

#Region "Tipo de Orden"

    Private Sub AgrupadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsmAgrupado.Click

        Try

            Dim rhVarFolio As String
            Dim varFecha As String
            Dim varFolio As Integer
            Dim rhVarFecha1 As String
            Dim rhVarFecha2 As String
            Dim VarIdCliente1 As Integer
            Dim rhVarNombre As String = ""
            Dim rhVarCliente As String = ""
            Dim rhVarClave01 As String = ""
            Dim rhVarNombre01 As String = ""
            Dim VarNomEmpresa1 As String = Trim(My.Forms.FrmPrincipal.PNomEmpresa)
            Dim VarSerieDoc As String = txtSerieDoc.Text.Trim()
            Dim VarOrden1 As String
            Dim VarOrden As String
            Dim VarMaq1 As String
            Dim VarIdMolde As Integer
            Dim VarMolde As String
            Dim VarIdProduct1 As String
            Dim VarCantLote1 As Double
            Dim VarClave As String
            Dim dtsConsult As DataTable

            ' A True result ends the handler before any selection is read.
            If SelOrden() = True Then
                Exit Sub
            End If


            ' Each column is read by switching ValueMember and then reading SelectedValue, so
            ' every read must come right after its own ValueMember assignment.
            With cboOrdenP

                .ValueMember = "LOTE"
                rhVarFolio = "*" + Trim(CStr(.SelectedValue)) + "*"

                VarOrden1 = Trim(CStr(.SelectedValue))
                ' Keeps the text after the last ">". For example "X>OP" gives "OP". With no ">"
                ' LastIndexOf is -1, so the whole value is kept.
                VarOrden1 = VarOrden1.Substring(VarOrden1.LastIndexOf(">") + 1)

                VarOrden = Trim(CStr(.SelectedValue))
                If VarOrden.Contains("_") = True Then
                    ' Cuts the lot at the first underscore, so "1520_3" becomes "1520", the form
                    ' compared against the LOTE column below.
                    VarOrden = VarOrden.Substring(0, VarOrden.IndexOf("_"))
                End If

                .ValueMember = "CFECHAEX01"
                varFecha = CStr(.SelectedValue)

                .ValueMember = "ORDEN"
                ' A non-numeric ORDEN makes CInt throw, and the Catch below handles it.
                varFolio = CInt(.SelectedValue)

            End With

            'MAQUINA
            With cboMaquina
                .ValueMember = "CLAVE_MAQ"
                VarMaq1 = Trim(CStr(.SelectedValue))
            End With

            'MOLDE
            With cboMolde
                .ValueMember = "ID_MOLDE"
                VarIdMolde = CInt(.SelectedValue)

                .ValueMember = "CODIGO_MO"
                VarMolde = Trim(CStr(.SelectedValue))

            End With

            'PRODUCTOS
            Dim VarClaveP As String = Trim(grdPartidas.CurrentRow.Cells!CODIGO.Value)

            VarIdProduct1 = Trim(grdPartidas.CurrentRow.Cells!CCODIGOP01.Value)


            ' Each date is the short date followed by two spaces, "T" and the shift text, such as
            ' "05/03/2024  T2".
            rhVarFecha1 = FormatDateTime(dtpFechaI.Value, DateFormat.ShortDate) + "  T" + txtTurnoI.Text
            rhVarFecha2 = FormatDateTime(dtpFechaF.Value, DateFormat.ShortDate) + "  T" + txtTurnoF.Text

            ' The non-AdminPAQ queries alias their columns to the AdminPAQ names, so the row reads
            ' below work the same in both branches. For "OP" lots the extra-text column is an
            ' empty literal.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                If VarOrden1 = "OP" Then
                    dtsConsult = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01,'' as CTEXTOEX01,CIDCLIEN01", "transacciodocto inner join mgw10002 ON transacciodocto.codcteprov=mgw10002.ccodigoc01", "WHERE folio=" & varFolio & " AND concep='" & "OP" & "'", 0).Tables(0)
                Else
                    dtsConsult = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01, CTEXTOEX01, CIDCLIEN01", "MGW10008", "WHERE CFOLIO=" & varFolio & " AND CIDCONCE01=2", 0).Tables(0)
                End If
            Else
                If VarOrden1 = "OP" Then
                    dtsConsult = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,'' as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01", "transacciodocto inner join admClientes on transacciodocto.codcteprov=admClientes.CCODIGOCLIENTE", "where folio=" & varFolio & " and concep='" & "OP" & "'", 5).Tables(0)
                Else
                    dtsConsult = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,CTEXTOEXTRA1 as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01", "admDocumentos", "WHERE CFOLIO=" & varFolio & " AND CIDCONCEPTODOCUMENTO=2", 0).Tables(0)
                End If

            End If

            ' With no matching document, the name and client stay "" and VarIdCliente1 stays 0.
            If dtsConsult.Rows.Count >= 1 Then
                rhVarNombre = Trim(dtsConsult.Rows(0).Item("CRAZONSO01"))
                rhVarCliente = Trim(dtsConsult.Rows(0).Item("CTEXTOEX01"))
                VarIdCliente1 = CInt(dtsConsult.Rows(0).Item("CIDCLIEN01"))
            End If

            ' Every row with PADRE "0" overwrites the values, so the last such row in the grid
            ' wins.
            For i As Integer = 0 To grdPartidas.Rows.Count - 1
                If grdPartidas.Rows(i).Cells!PADRE.Value = "0" Then
                    rhVarClave01 = Trim((grdPartidas.Rows(i).Cells!CCODIGOP01.Value))
                    rhVarNombre01 = Trim((grdPartidas.Rows(i).Cells!CNOMBREP01.Value))
                End If
            Next

            ' This is the lot share as a fraction. For example 250 and 1000 give 250*100/1000 =
            ' 25, then /100 = 0.25. A zero total gives Infinity or NaN rather than an error, while
            ' non-numeric text throws.
            VarCantLote1 = (CDbl(txtCantidadP.Text) * 100 / (CDbl(TxtTotal.Text))) / 100

            ' Both joins are inner joins, so planned lines whose product or unit is not found are
            ' dropped from every result built on them.
            Dim DTProductos = From OrdenProd In dttPlaneaProd
                              Join Productos In dttProductos
                              On OrdenProd("IDPRODU01") Equals Productos("CIDPRODU01")
                              Select OrdenProd, Productos

            Dim DTUMEdidas = From a In DTProductos
                             Join UMEDIDA In DTTM26
                             On a.OrdenProd("UNIDAD") Equals UMEDIDA("CIDUNIDAD")

            ' All lines of this lot and series except the current row's own product, ordered by
            ' SECCION. Disponible is the planned quantity scaled to the lot share, as text.
            Dim DTFinal() = (From a In DTUMEdidas
                             Where a.a.OrdenProd("LOTE").ToString.Trim = VarOrden And
                                   a.a.OrdenProd("SERIEDOC").ToString.Trim = VarSerieDoc And
                                   a.a.Productos("CCODIGOP01").ToString.Trim <> VarIdProduct1
                             Order By a.a.OrdenProd("SECCION")
                             Select New With {.Codigo = a.a.Productos("CCODIGOP01").ToString,
                                              .Descripcion = a.a.Productos("CNOMBREP01").ToString,
                                              .Unidad = a.UMEDIDA("CNOMBREU01"),
                                              .Disponible = CStr(CDbl(a.a.OrdenProd("CANTIDAD")) * VarCantLote1),
                                              .Col5 = a.a.OrdenProd("PADRE").ToString,
                                              .Col6 = a.a.OrdenProd("IDENT"),
                                              .Col7 = a.a.OrdenProd("SECCION").ToString,
                                              .Col8 = a.a.OrdenProd("PARTIDA"),
                                              .Col9 = a.a.OrdenProd("IDPRODU01")}).ToArray

            Dim varIdent As String = Trim(grdPartidas.CurrentRow.Cells!IDENT.Value)

            ' The planned quantity is read from planea_produccion by the current row's IDENT and
            ' scaled by the same lot share. The returned text must parse as a number.
            Dim varCantidadMP As Double = CDbl(ICLSDevuelveDts.DevuelveValor("cantidad", "planea_produccion", "WHERE ident=" & Trim(grdPartidas.CurrentRow.Cells!IDENT.Value), "S").Trim) * VarCantLote1

            ' The header fields are joined in fixed positions: company, starred folio, product
            ' code, product name, client name, extra text, date, series. Reordering them changes
            ' what each position carries.
            Dim varCadenaCab As String = VarNomEmpresa1 & "|" &
                       rhVarFolio & "|" &
                       Trim(grdPartidas.CurrentRow.Cells!CCODIGOP01.Value) & "|" &
                       Trim(grdPartidas.CurrentRow.Cells!CNOMBREP01.Value) & "|" &
                       rhVarNombre & "|" &
                       rhVarCliente & "|" &
                       varFecha & "|" &
                       txtSerie.Text
            ' The grid is bound before the report routine is called.
            dgvRpt.DataSource = DTFinal.ToArray
            rptAgrupadoPorMP(varCadenaCab)

            Dim varInd As Byte = 0
            Dim I16Str As String = ""
            Dim VarIdIngred14 As String = ""
            Dim VarIngred14 As String = ""

            '*** Consulto Molde
            Dim idProduc As Integer = grdPartidas.CurrentRow.Cells!IDPRODU01.Value

            ' Reads the top-level structure row (PADRE '0') for this product and the selected
            ' mold. The weights are assigned to Integer variables, so fractional values are
            ' rounded. With no row, both weights stay 0.
            Dim DtsEstructLote As DataTable = ICLSDevuelveDts.DevuelveDTS("PESO_U, PESO_C, RANGO, RH", "ESTRUC_PRODUCTO", "WHERE IDPRODU01=" & idProduc & " AND PADRE = '0' AND ID_MOLDE=" & VarIdMolde, 0).Tables(0)
            Dim varPesoUni As Integer
            Dim varPesoCol As Integer

            If DtsEstructLote.Rows.Count >= 1 Then
                varPesoUni = DtsEstructLote.Rows(0).Item("PESO_U")
                varPesoCol = DtsEstructLote.Rows(0).Item("PESO_C")
            End If

            'Busco Orden
            VarClave = grdPartidas.CurrentRow.Cells!CODIGO.Value

            ' Same joins as above, but this filter uses the SERIE column and keeps only the lines
            ' whose PADRE equals the current row's CODIGO, that is, its children.
            Dim DTProductosx = From OrdenProd In dttPlaneaProd
                               Join Productos In dttProductos
                            On OrdenProd("IDPRODU01") Equals Productos("CIDPRODU01")
                               Select OrdenProd, Productos

            Dim DTUMEdidasx = From a In DTProductosx
                              Join UMEDIDA In DTTM26
                            On a.OrdenProd("UNIDAD") Equals UMEDIDA("CIDUNIDAD")

            Dim DTFinalx() = (From a In DTUMEdidasx
                              Where a.a.OrdenProd("LOTE").ToString.Trim = VarOrden And
                                    a.a.OrdenProd("SERIE").ToString.Trim = VarSerieDoc And
                                    a.a.OrdenProd("PADRE").ToString.Trim = VarClave
                              Order By a.a.OrdenProd("SECCION")
                              Select New With {.Col1 = a.a.Productos("CCODIGOP01").ToString,
                                               .Col2 = a.a.Productos("CNOMBREP01").ToString,
                                               .Col3 = a.UMEDIDA("CNOMBREU01"),
                                               .Col4 = CStr(CDbl(a.a.OrdenProd("CANTIDAD")) * VarCantLote1),
                                               .Col5 = a.a.OrdenProd("PADRE").ToString,
                                               .Col6 = a.a.OrdenProd("IDENT"),
                                               .Col7 = a.a.OrdenProd("SECCION").ToString,
                                               .Col8 = a.a.OrdenProd("PARTIDA"),
                                               .Col9 = a.a.OrdenProd("IDPRODU01"),
                                               .Col10 = a.a.OrdenProd("TIPO"),
                                               .Col11 = a.a.OrdenProd("CLASIFICACION")}).ToArray

            Dim VarTotKgMP As Double
            Dim I15Ent4 As Integer

            ' varInd is set to 9 as a flag that a classification-14 line was found. If several
            ' lines qualify, the last one in SECCION order supplies the TIPO, code, name and
            ' kilos. A non-numeric CLASIFICACION makes CInt throw into the Catch.
            If DTFinalx.Count >= 1 Then
                For Each li In DTFinalx
                    I15Ent4 = CInt(Trim(li.Col11))
                    If I15Ent4 = 14 Then
                        I16Str = Trim(li.Col10)
                        VarIdIngred14 = Trim(li.Col1)
                        VarIngred14 = Trim(li.Col2)
                        VarTotKgMP = CDbl(li.Col4)
                        varInd = 9
                    End If
                Next
            End If


            If varInd = 9 Then

                Dim DTProductosy = From OrdenProd In dttPlaneaProd
                                   Join Productos In dttProductos
                            On OrdenProd("IDPRODU01") Equals Productos("CIDPRODU01")
                                   Select OrdenProd, Productos

                Dim DTUMEdidasy = From a In DTProductosy
                                  Join UMEDIDA In DTTM26
                            On a.OrdenProd("UNIDAD") Equals UMEDIDA("CIDUNIDAD")

                ' Collects the lines of the same lot and series that share the found TIPO, ordered
                ' by IDENT. Because every property is declared with Key, Distinct removes rows
                ' whose code, name, quantity, unit and section are all identical.
                Dim DTFinaly() = (From a In DTUMEdidasy
                                  Where a.a.OrdenProd("LOTE").ToString.Trim = VarOrden And
                                        a.a.OrdenProd("SERIE").ToString.Trim = VarSerieDoc And
                                        a.a.OrdenProd("TIPO").ToString.Trim = I16Str
                                  Order By a.a.OrdenProd("IDENT")
                                  Select New With {Key .STR1In = a.a.Productos("CCODIGOP01").ToString,
                                                   Key .STR2In = a.a.Productos("CNOMBREP01").ToString,
                                                   Key .STR1 = a.a.OrdenProd("CANTIDAD"),
                                                   Key .STR2 = a.UMEDIDA("CNOMBREU01"),
                                                   Key .STR3 = a.a.OrdenProd("SECCION").ToString}).Distinct().ToArray

            End If


        Catch ex As Exception
            ' Only the message is shown. Any steps already done, such as binding dgvRpt, are not
            ' undone.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region


#End Region

End Class
