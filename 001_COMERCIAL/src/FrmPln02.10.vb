' Builds the per-product production report for the planned order and product selected in the grid.
' The click handler validates the selection, then reads order, mold and machine values from the
' combo boxes by switching each box's ValueMember. It looks up the customer and the product's
' weights in the database and projects the order's sections into rows for dgvRpt. Finally it packs
' the header fields into one pipe-separated string for rptPorProducto. Option Compare Text makes
' the string equality tests below case-insensitive, so "op" matches "OP".
Option Compare Text

Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    Private Sub PorProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TsmPorProducto.Click
        Dim fechaT1 As String
        Dim peso_unitario As Double
        Dim peso_contenedor As Double
        Dim peso_rango As Double
        Dim peso_rh As Double
        Try
            Dim Cliente As String = ""
            Dim TextoExtra As String = ""
            Dim NombreEmpresa As String = Trim(My.Forms.FrmPrincipal.PNomEmpresa)
            Dim SerieDoc As String = txtSerieDoc.Text.Trim
            Dim fechaInicio As String
            Dim fechaFinal As String
            Dim Razo1 As String
            Dim Mone1 As String
            Dim RazoC As String
            Dim NumClien As Integer
            Dim IdCliente As Integer
            Dim RFC1 As String
            Dim StringOrden As String
            Dim Serie1 As String
            Dim folioproduccion As Integer
            Dim idestrucproducto As Integer
            Dim Cavidades As Integer
            Dim Ciclo As Double

            ' When SelOrden returns True, the handler stops before any selection checks.
            If SelOrden() = True Then
                Exit Sub
            End If
            If grdPartidas.CurrentRow.Selected = False Then
                MessageBox.Show("Seleccione una Orden/Producto planeado", "Atención", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Only rows whose ASIGNA_T cell is true count as planned.
            If grdPartidas.CurrentRow.Cells.Item("ASIGNA_T").Value = False Then
                MessageBox.Show("La Orden/Producto no esta planeada", "Atención", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Each ValueMember switch is followed at once by a read of SelectedValue, so one
            ' selected item yields several columns. The boxes are left on ORDEN, CLAVE_MAQ and
            ' CODIGO_MO afterwards.
            cboOrdenP.ValueMember = "LOTE"
            ' The LOTE value is wrapped in asterisks, so "123_A" becomes "*123_A*".
            StringOrden = "*" & Trim(cboOrdenP.SelectedValue) & "*"
            Razo1 = Trim(cboOrdenP.SelectedValue)
            Mone1 = Trim(cboOrdenP.SelectedValue)
            ' Mone1 keeps only the text before the first underscore, so "123_A" becomes "123". A
            ' value without an underscore stays whole.
            If Mone1.Contains("_") Then
                Mone1 = Mone1.Substring(0, Mone1.IndexOf("_"))
            End If
            cboOrdenP.ValueMember = "CFECHAEX01"
            fechaT1 = cboOrdenP.SelectedValue
            cboOrdenP.ValueMember = "ORDEN"
            NumClien = cboOrdenP.SelectedValue
            cboMolde.ValueMember = "N_CAV"
            Cavidades = cboMolde.SelectedValue
            cboMolde.ValueMember = "ID_MOLDE"

            idestrucproducto = cboMolde.SelectedValue
            cboMolde.ValueMember = "CODIGO_MO"
            RazoC = Trim(cboMolde.SelectedValue)
            cboMaquina.ValueMember = "CICLO"
            Ciclo = cboMaquina.SelectedValue
            cboMaquina.ValueMember = "CLAVE_MAQ"
            RFC1 = Trim(cboMaquina.SelectedValue)
            Serie1 = Trim(grdPartidas.CurrentRow.Cells.Item("CODIGO").Value)
            Dim Posicion As Integer = Razo1.LastIndexOf(">")

            ' Razo1 keeps the text after the last ">", so "123>OP" gives "OP". With no ">",
            ' LastIndexOf returns -1 and Substring(0) keeps the whole value.
            Razo1 = Razo1.Substring(Posicion + 1)
            fechaInicio = dtpFechaI.Value & "  T" & txtTurnoI.Text
            fechaFinal = dtpFechaF.Value & "  T" & txtTurnoF.Text
            folioproduccion = grdPartidas.CurrentRow.Cells.Item("IDPRODU01").Value

            Dim DttReceta As DataTable
            ' Both system types return the same three column names through aliases, so the reads
            ' below do not depend on the branch taken. When Razo1 is "OP", the customer comes from
            ' transacciodocto and the extra text is forced to empty.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                If Razo1 = "OP" Then
                    DttReceta = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01,'' as CTEXTOEX01,CIDCLIEN01", "transacciodocto inner join mgw10002 ON transacciodocto.codcteprov=mgw10002.ccodigoc01", "WHERE folio=" & NumClien & " AND concep='OP'", 1).Tables(0)
                Else
                    DttReceta = ICLSDevuelveDts.DevuelveDTS("CRAZONSO01, CTEXTOEX01, CIDCLIEN01", "MGW10008", "WHERE CFOLIO=" & NumClien & " AND CIDCONCE01=2", 1).Tables(0)
                End If
            Else
                If Razo1 = "OP" Then
                    DttReceta = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,'' as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01", "transacciodocto inner join admClientes on transacciodocto.codcteprov=admClientes.CCODIGOCLIENTE", "where folio=" & NumClien & " and concep='OP'", 1).Tables(0)
                Else
                    DttReceta = ICLSDevuelveDts.DevuelveDTS("CRAZONSOCIAL as CRAZONSO01,CTEXTOEXTRA1 as CTEXTOEX01,CIDCLIENTEPROVEEDOR as CIDCLIEN01", "admDocumentos", "WHERE CFOLIO=" & NumClien & " AND CIDCONCEPTODOCUMENTO=2", 1).Tables(0)
                End If
            End If
            ' With no matching row, Cliente and TextoExtra stay empty and IdCliente stays 0.
            If DttReceta.Rows.Count >= 1 Then
                Cliente = Trim(DttReceta.Rows(0).Item("CRAZONSO01"))
                TextoExtra = Trim(DttReceta.Rows(0).Item("CTEXTOEX01"))
                IdCliente = DttReceta.Rows(0).Item("CIDCLIEN01")
            End If

            Dim ddtPesos As DataTable
            ' Only the root structure row (PADRE = '0') for this product and mold supplies the
            ' weights. If there is none, the four weights keep their default of 0.
            ddtPesos = ICLSDevuelveDts.DevuelveDTS("PESO_U, PESO_C, RANGO, RH", "ESTRUC_PRODUCTO", "WHERE IDPRODU01=" & folioproduccion & " AND PADRE = '0' AND ID_MOLDE=" & idestrucproducto, 1).Tables(0)
            If (ddtPesos.Rows.Count >= 1) Then
                peso_unitario = ddtPesos.Rows(0).Item("PESO_U")
                peso_contenedor = ddtPesos.Rows(0).Item("PESO_C")
                peso_rango = ddtPesos.Rows(0).Item("RANGO")
                peso_rh = ddtPesos.Rows(0).Item("RH")
            End If
            Dim porcentajeP As Decimal = 0
            ' The text values convert to Double implicitly, and the * 100 and / 100 cancel out. A
            ' quantity of 50 over a total of 200 gives 5000 / 200 / 100 = 0.25.
            Dim porcentajeF As Double = txtCantidadP.Text * 100 / TxtTotal.Text / 100

            ' Because this is an inner join, planned rows without a matching product are dropped.
            Dim LQDatosProductoPlanea = From OrdenProd In dttPlaneaProd
                                    Join Productos In dttProductos
                                    On OrdenProd("IDPRODU01") Equals Productos("CIDPRODU01")
                                    Select OrdenProd, Productos

            ' Only sections of the grid's current product whose trimmed LOTE equals Mone1 are
            ' kept, sorted by SECCION. Every field except SECCION is the same constant in each
            ' row.
            Dim LQDatosSeccion = From a In LQDatosProductoPlanea
                                 Join UMEDIDA In DTTM26
                                 On a.OrdenProd("UNIDAD") Equals UMEDIDA("CIDUNIDAD")
                                 Where a.OrdenProd("IDPRODU01") = grdPartidas.CurrentRow.Cells.Item("IDPRODU01").Value And a.OrdenProd("LOTE").ToString.Trim = Mone1
                                 Order By a.OrdenProd("SECCION")
                                 Select SERIE = SerieDoc, ORDEN = Mone1, SECCION = a.OrdenProd("SECCION"), CODIGO = Serie1, PORCENTAJE = CStr(porcentajeF)

            ' The fields are joined in a fixed order, so inserting or removing one shifts the
            ' position of every later field. porcentajeP is always 0 at this point.
            Dim Titulos As String = NombreEmpresa & "|" & StringOrden & "|" & Trim(grdPartidas.CurrentRow.Cells.Item("CCODIGOP01").Value) & "|" & Trim(grdPartidas.CurrentRow.Cells.Item("CNOMBREP01").Value) &
                "|" & Cliente & "|" & TextoExtra & "|" & fechaT1 & "|" & txtCantidadP.Text & "|" & porcentajeP & "|" & fechaInicio & "|" & fechaFinal & "|" &
                grdPartidas.CurrentRow.Cells.Item("PROCESO").Value & "|" & grdPartidas.CurrentRow.Cells.Item("CTEXTOEX01").Value & "|" & grdPartidas.CurrentRow.Cells.Item("CIMPORTE01").Value & "|" & peso_unitario & "|" & peso_contenedor & "|" & peso_rh & "|" & RFC1 & "|" & RazoC & "|" & Cavidades & "|" & Ciclo &
                "|" & grdPartidas.CurrentRow.Cells.Item("DURHORAS").Value & "|" & txtSerie.Text
            ' The grid is filled before the report routine runs.
            dgvRpt.DataSource = LQDatosSeccion.ToArray
            rptPorProducto(Titulos)

        Catch ex As Exception
            ' Any failure, such as a selected value that does not convert, ends the handler with
            ' only its message shown.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
