' Builds the data for three printed outputs of a production-planning form: two label layouts and a
' grouped component list. Both paths start from the order picked in cboOrdenP and the current row
' of grdPartidas. They read different columns of the combo's selected item by switching its
' ValueMember before each read. The order's customer name and extra text fields come from
' ICLSDevuelveDts.DevuelveDTS, with tables and column names chosen by OdbConnection.sTipoSistema
' and by whether the part of the lote after its last > is OP. The values are joined with | into
' one string that is passed to a report routine, and any exception is shown in a message box.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one label for the current planned row; Reporte only chooses the layout and is not
    ''' modified.
    ''' </summary>
    Private Sub imprimeEtiquetas(ByRef Reporte As String)
        Try


            Dim ContProd As DataTable
            Dim RutaStr As String
            Dim NumOrd, Cliente As String
            Dim FolioDoc As Integer
            Dim Extra1, Extra2, Extra3, carp, Estado As String
            Dim RowSelect As Integer
            Dim Series As String
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                RutaStr = FrmPrincipal.PRutaEmpresa
            Else
                RutaStr = OdbConnection.StrRutaDatos2
            End If
            Cliente = ""
            Extra1 = ""
            Extra2 = ""
            Extra3 = ""
            Estado = ""
            ' A True result from SelOrden ends the method before any combo or grid value is read.
            If SelOrden() = True Then
                Exit Sub
            End If

            ' Selected is Boolean, so this holds -1 when the current row is selected and 0 when it
            ' is not; a grid with no current row throws here, and the Catch shows the message.
            RowSelect = grdPartidas.CurrentRow.Selected
            cboOrdenP.ValueMember = "LOTE"
            carp = Trim(cboOrdenP.SelectedValue)
            ' Keeps the text after the last >; with no > LastIndexOf gives -1, so the whole value
            ' is kept. For example A>B>OP gives OP, which picks the transacciodocto queries below.
            carp = carp.Substring(carp.LastIndexOf(">") + 1)
            If RowSelect = 0 Then
                MessageBox.Show("Seleccione una Orden/Producto planeado", "Atención", MessageBoxButtons.OK)
                Exit Sub
            End If
            If grdPartidas.CurrentRow.Cells("ASIGNA_T").Value = False Then
                MessageBox.Show("La Orden/Producto no esta planeada", "Atención", MessageBoxButtons.OKCancel)
                Exit Sub
            End If
            ' Setting ValueMember before each read makes SelectedValue return that column of the
            ' same selected item, so the order of each set-then-read pair matters.
            cboOrdenP.ValueMember = "LOTE"
            NumOrd = Trim(cboOrdenP.SelectedValue)
            cboOrdenP.ValueMember = "ORDEN"
            FolioDoc = cboOrdenP.SelectedValue

            ' Each branch aliases its columns to the same five names, so the reading code below
            ' works for every system; the OP branches return empty texts for the extra fields.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                If carp = "OP" Then
                    ContProd = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01,'' as CTEXTOEX01,CIDCLIEN01,'' as CTEXTOEX03,'' as CTEXTOEX02", "transacciodocto inner join mgw10002 ON transacciodocto.codcteprov=mgw10002.ccodigoc01", "WHERE folio=" & FolioDoc & " AND concep='OP'", 18).Tables(0)
                Else
                    ContProd = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01, CTEXTOEX01, CIDCLIEN01,CTEXTOEX03,CTEXTOEX02",
                                                          "MGW10008", "WHERE CFOLIO=" & FolioDoc & " AND CIDCONCE01=2", 9).Tables(0)
                End If
            Else
                If OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                    If carp = "OP" Then
                        ContProd = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,' ' as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01,'' as CTEXTOEX03,'' as CTEXTOEX02",
                                                               "transacciodocto inner join admClientes on transacciodocto.codcteprov=admClientes.CCODIGOCLIENTE",
                                                               "where folio=" & FolioDoc & " and concep='OP'", 7).Tables(0)
                    Else
                        ContProd = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,CTEXTOEXTRA1 as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01,CTEXTOEXTRA3 as CTEXTOEX03,CTEXTOEXTRA2 as CTEXTOEX02",
                                                              "admDocumentos", "WHERE CFOLIO=" & FolioDoc & " AND CIDCONCEPTODOCUMENTO=2", 6).Tables(0)
                    End If
                Else
                    ContProd = ICLSDevuelveDts.DevuelveDTS("OfficialName as CRAZONSO01,'' CTEXTOEX01,orgBusinessEntity.BusinessEntityID as CIDCLIEN01,'' CTEXTOEX03,'' CTEXTOEX02",
                                                          "docDocument M8 inner join orgBusinessEntity on M8.BusinessEntityID=orgBusinessEntity.BusinessEntityID",
                                                          "where DocumentTypeID=40 and ModuleID=967 and OwnedBusinessEntityID=1 and FOLIO=" & FolioDoc, 6).Tables(0)
                End If
            End If


            ' With no matching document the customer and extra fields stay empty strings instead
            ' of failing. Extra1 and Estado both come from CTEXTOEX01, while Extra2 reads
            ' CTEXTOEX03 and Extra3 reads CTEXTOEX02.
            If Not (ContProd.Rows.Count < 1) Then
                Cliente = Trim(ContProd.Rows(0).Item("CRAZONSO01"))
                Extra1 = Trim(ContProd.Rows(0).Item("CTEXTOEX01"))
                Extra2 = Trim(ContProd.Rows(0).Item("CTEXTOEX03"))
                Extra3 = Trim(ContProd.Rows(0).Item("CTEXTOEX02"))
                Estado = Trim(ContProd.Rows(0).Item("CTEXTOEX01"))
            End If

            ' Nine fields in fixed order: customer, product name, amount, lote, Extra1, product
            ' code, Extra2, Extra3, Estado, passed to the label routine as one pipe-separated
            ' string.
            Series = Cliente & "|" & Trim(grdPartidas.CurrentRow.Cells("CNOMBREP01").Value) & "|" &
                     grdPartidas.CurrentRow.Cells("CIMPORTE01").Value & "|" & NumOrd & "|" & Extra1 & "|" &
                     Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value) & "|" & Extra2 & "|" & Extra3 & "|" & Estado

            ' Only the exact name rpt Eti 03.rdlc selects rptEtiqueta3; any other name goes to
            ' rptEtiqueta4.
            If Reporte = "rpt Eti 03.rdlc" Then
                rptEtiqueta3(Series)
            Else
                rptEtiqueta4(Series)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the components of the selected order, scaled to the quantity being produced, and
    ''' prints them grouped by section under a header string.
    ''' </summary>
    Private Sub AgrupadoComponentesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsmAgrupadoComponentes.Click
        Try
            Dim FolioOrden, Carpeta, HoraI, HoraF, Fecha As String
            Dim Linea, FolioD As Integer
            Dim Cliente, Extra1, CodProd, Ubicacion, Carp As String
            Dim Maquina, DepProd, ProdFin, CProd As String
            Dim Molde As Integer
            Dim ContPart As DataTable
            Dim SerieMov As String
            Cliente = ""
            Extra1 = ""
            CodProd = ""
            Ubicacion = ""

            Dim folioCF As String = Trim(FrmPrincipal.PNomEmpresa)

            Dim serie As String = txtSerieDoc.Text.Trim()

            If SelOrden() = True Then
                Exit Sub
            End If
            cboOrdenP.ValueMember = "LOTE"
            ' The lote wrapped in asterisks becomes the second header field.
            Carpeta = "*" + Trim(cboOrdenP.SelectedValue) + "*"
            Carp = Trim(cboOrdenP.SelectedValue)
            Carp = Carp.Substring(Carp.LastIndexOf(">") + 1)
            FolioOrden = Trim(cboOrdenP.SelectedValue)
            ' The lote text before the first underscore is the key matched against LOTE below; for
            ' 1234_OP it is 1234, and a lote with no underscore is used whole.
            If FolioOrden.Contains("_") Then
                FolioOrden = FolioOrden.Substring(0, FolioOrden.IndexOf("_"))
            End If


            cboOrdenP.ValueMember = "CFECHAEX01"
            Fecha = CStr(cboOrdenP.SelectedValue)
            cboOrdenP.ValueMember = "ORDEN"
            Linea = cboOrdenP.SelectedValue
            cboMaquina.ValueMember = "CLAVE_MAQ"
            Maquina = Trim(cboMaquina.SelectedValue)
            cboMolde.ValueMember = "ID_MOLDE"
            Molde = cboMolde.SelectedValue
            cboMolde.ValueMember = "CODIGO_MO"
            DepProd = Trim(cboMolde.SelectedValue)
            ProdFin = Trim(grdPartidas.CurrentRow.Cells("CODIGO").Value)
            CProd = Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value)
            HoraI = dtpFechaI.Value & "  T" & txtTurnoI.Text
            HoraF = dtpFechaF.Value & "  T" & txtTurnoF.Text
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                If Carp = "OP" Then
                    ContPart = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01,'' as CTEXTOEX01,CIDCLIEN01",
                                                           "transacciodocto INNER JOIN mgw10002 ON transacciodocto.codcteprov=mgw10002.ccodigoc01",
                                                           "WHERE folio=" & Linea & " AND concep='OP'", 18).Tables(0)
                Else
                    ContPart = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01, CTEXTOEX01, CIDCLIEN01",
                                                      "MGW10008", "WHERE CFOLIO=" & Linea & " AND CIDCONCE01=2", 9).Tables(0)
                End If
            ElseIf OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                If Carp = "OP" Then
                    ContPart = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,'' as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01",
                                                           "transacciodocto inner join admClientes on transacciodocto.codcteprov=admClientes.CCODIGOCLIENTE",
                                                           "where folio=" & Linea & " and concep='OP'", 7).Tables(0)
                Else
                    ContPart = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,CTEXTOEXTRA1 as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01",
                                                          "admDocumentos", "WHERE CFOLIO=" & Linea & " AND CIDCONCEPTODOCUMENTO=2", 6).Tables(0)
                End If
            Else
                ' The other system's document, as imprimeEtiquetas reads it.
                ContPart = ICLSDevuelveDts.DevuelveDTS("OfficialName as CRAZONSO01,'' CTEXTOEX01,orgBusinessEntity.BusinessEntityID as CIDCLIEN01",
                                                      "docDocument M8 inner join orgBusinessEntity on M8.BusinessEntityID=orgBusinessEntity.BusinessEntityID",
                                                      "where DocumentTypeID=40 and ModuleID=967 and OwnedBusinessEntityID=1 and FOLIO=" & Linea, 6).Tables(0)
            End If


            If Not (ContPart.Rows.Count < 1) Then
                Cliente = Trim(ContPart.Rows(0).Item("CRAZONSO01"))
                Extra1 = Trim(ContPart.Rows(0).Item("CTEXTOEX01"))
                FolioD = ContPart.Rows(0).Item("CIDCLIEN01")
            End If

            ' Stops at Count - 2, so the grid's last row is never read; when several rows have
            ' PADRE 0, the last of them sets CodProd and Ubicacion.
            For i As Integer = 0 To grdPartidas.Rows.Count - 2
                If grdPartidas.Rows(i).Cells("PADRE").Value = "0" Then
                    CodProd = Trim(grdPartidas.Rows(i).Cells("CCODIGOP01").Value)
                    Ubicacion = Trim(grdPartidas.Rows(i).Cells("CNOMBREP01").Value)
                End If
            Next

            Dim PorcentajeE As Double
            ' Multiplying by 100 and dividing by 100 cancel, leaving the share of the total being
            ' produced: 50 of 200 gives 0.25. A total of zero yields infinity or NaN, and CInt in
            ' the filter below then throws an OverflowException, which the Catch shows.
            PorcentajeE = CDbl(txtCantidadP.Text) * 100 / TxtTotal.Text / 100
            ' Inner joins, so planned lines whose product or unit has no match in dttProductos or
            ' DTTM26 are left out; the second join nests the first pair as a, hence the
            ' a.a.OrdenProd paths.
            Dim selPorc = From OrdenProd In dttPlaneaProd _
                                   Join Productos In dttProductos On OrdenProd.Item("IDPRODU01") Equals Productos.Item("CIDPRODU01") _
                                   Select OrdenProd, Productos

            Dim selPorc2 = From a In selPorc Join UMEDIDA In DTTM26 On a.OrdenProd.Item("UNIDAD") Equals UMEDIDA.Item("CIDUNIDAD")

            ' Only the lines of the selected order; drops those whose scaled quantity rounds to zero.
            ' CInt rounds halves to even, so 2 at ratio 0.25 gives 0.5, then 0, and the row is removed.
            Dim selPorc3 = From a In selPorc2 Where a.a.OrdenProd.Item("LOTE").ToString.Trim = FolioOrden And a.a.OrdenProd.Item("SERIEDOC").ToString.Trim = serie And CInt(PorcentajeE * CDbl(a.a.OrdenProd.Item("CANTIDAD"))) > 0

            ' Sorted by section; Disponible repeats the filter's scaling exactly, so each listed
            ' line shows the same value that passed the filter, for example CANTIDAD 10 at ratio
            ' 0.25 gives 2.5 and shows 2.
            Dim selDatos = From a In selPorc3 Order By a.a.OrdenProd.Item("SECCION") Select Codigo = a.a.OrdenProd.Item("CODIGO"), _
                      xOrden = a.a.OrdenProd.Item("ORDEN"), _
                      xFolio = a.a.OrdenProd.Item("FOLIO"), _
                      xSeccion = a.a.OrdenProd.Item("SECCION"), _
                      xPadre = a.a.OrdenProd.Item("PADRE"), _
                      Descripcion = a.a.OrdenProd.Item("CNOMBREP01"), _
                      Unidad = Trim(a.UMEDIDA.Item("CNOMBREU01").ToString), _
                      Disponible = CInt(PorcentajeE * CDbl(a.a.OrdenProd.Item("CANTIDAD")))

            ' Eight pipe-separated header fields in this order: company name, starred lote, code
            ' and name of the current row, customer, first extra text, date, and the txtSerie
            ' text, which is separate from the txtSerieDoc value used to filter lines.
            SerieMov = folioCF
            SerieMov += "|"
            SerieMov += Carpeta
            SerieMov += "|"
            SerieMov += Trim(grdPartidas.CurrentRow.Cells("CCODIGOP01").Value)
            SerieMov += "|"
            SerieMov += Trim(grdPartidas.CurrentRow.Cells("CNOMBREP01").Value)
            SerieMov += "|"
            SerieMov += Cliente
            SerieMov += "|"
            SerieMov += Extra1
            SerieMov += "|"
            SerieMov += Fecha
            SerieMov += "|"
            SerieMov += txtSerie.Text

            ' ToArray runs the deferred queries here, inside the Try, so any conversion error in
            ' them is caught; the grid is filled before rptAgrupadoPorMP is called.
            dgvRpt.DataSource = selDatos.ToArray

            rptAgrupadoPorMP(SerieMov)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Both label menu items share imprimeEtiquetas and differ only in the layout name they pass.
    ''' </summary>
    Private Sub EtiquetasDeProductosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsmEtiquetasDeProductos.Click
        imprimeEtiquetas("rpt Eti 03.rdlc")
    End Sub

    Private Sub EtiquetaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsmEtiqueta.Click
        imprimeEtiquetas("rpt Eti 04.rdlc")
    End Sub
End Class
