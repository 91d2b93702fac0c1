Imports System.IO

''' <summary>
''' Los reportes del menú Documentos de FrmPln02 sobre una orden planeada: cada uno escribe su libro
''' de Excel (el stand-in lo deja en ./C/ReportesProduccion) con el encabezado y las líneas de la orden.
''' </summary>
Public Class PruebasPln02Reportes

    ''' <summary>
    ''' Both dates are fixed when the instance is built. xUnit builds a new instance for each Fact,
    ''' so the constructor's UPDATE and the date assertions on row 10 see the same values.
    ''' </summary>
    Private ReadOnly inicio As Date = Today.AddDays(2)
    Private ReadOnly fin As Date = Today.AddDays(3)

    ''' <summary>
    ''' La orden 5001 planeada: el terminado PT-101 (1000 piezas) y su componente CMP-1 (2000) en
    ''' INY-01 con el molde M-07; textos extra del pedido, la estructura con sus pesos y la cantidad
    ''' por empaque del terminado.
    ''' </summary>
    Public Sub New()
        ' Every test starts from the shared base data, and the steps below adjust it. Each later
        ' assertion depends on one of these literal values.
        DatosBasePln02()
        ' Only the CMP-1 line changes, so the grouped reports show 2000 for the component against
        ' 1000 for the finished product.
        Sql("UPDATE planea_produccion SET cantidad=2000 WHERE orden=@p0 AND codigo='CMP-1'", ORDEN_ASIGNAR)
        ' With no code filter this updates every line of the order, and producir=cantidad copies
        ' each line's own quantity. The turns 1 and 2 reappear as the "  T1" and "  T2" suffixes
        ' asserted after the dates.
        Sql("UPDATE planea_produccion SET finicial=@p0, tinicial=1, ffinal=@p1, tfinal=2, maquina='INY-01', molde='M-07', durhoras=4.17, producir=cantidad, dias=6, turnos=3, turno_ex=2, idturno=2, pxhora=240 WHERE orden=@p2",
            inicio, fin, ORDEN_ASIGNAR)
        ' The document whose folio equals the order gets the three extra texts that the label
        ' reports print. The OP test expects none of them.
        Sql("UPDATE admDocumentos SET CTEXTOEXTRA1=@p0, CTEXTOEXTRA2=@p1, CTEXTOEXTRA3=@p2 WHERE CFOLIO=@p3", "OC-778", "Caja azul", "Andén 2", ORDEN_ASIGNAR)
        ' 250 is the number both label reports print on one of their first rows.
        Sql("UPDATE admProductos SET CIMPORTEEXTRA1=250 WHERE CIDPRODUCTO=@p0", ID_TERMINADO)
        ' rh 2, peso_u 3.5 and peso_c 0.8 are read back on row 11 of the by-product report, in
        ' columns 6, 2 and 4.
        Sql("INSERT INTO estruc_producto (padre, codigo, idprodu01, id_molde, rh, peso_u, peso_c, rango) VALUES ('0', 'PT-101', @p0, 7, 2, 3.5, 0.8, 0.1)", ID_TERMINADO)
    End Sub

    ''' <summary>
    ''' Abre FrmPln02 como lo abre la ventana principal (su menú, ShowDialog), muestra la orden,
    ''' selecciona el terminado y pide el reporte; devuelve los cuadros de diálogo que aparecieron.
    ''' </summary>
    Private Function DesdeElMenu(reporte As Func(Of FrmPln02, ToolStripMenuItem)) As List(Of String)
        ' Holds the title of every modal window the closing timer had to shut. An empty list means
        ' the report ran without any message box.
        Dim dialogos As New List(Of String)
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            ' Los cuadros de diálogo se cierran con su propio reloj: uno abierto dentro del reporte
            ' no deja volver a entrar al reloj que lo abrió.
            Dim cierra As New Timer With {.Interval = 100}
            AddHandler cierra.Tick, Sub()
                                        ' ToList takes a snapshot because closing a form changes
                                        ' Application.OpenForms while it is being enumerated.
                                        For Each dialogo As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso Not TypeOf f Is FrmPln02).ToList()
                                            dialogos.Add(dialogo.Text)
                                            dialogo.Close()
                                        Next
                                    End Sub
            Dim reloj As New Timer With {.Interval = 100}
            ' After 40 seconds the tick stops waiting for the loading work and the message area,
            ' so a stuck load still reaches the report step instead of hanging.
            Dim limite As Date = Now.AddSeconds(40)
            Dim hecho As Boolean = False
            AddHandler reloj.Tick, Sub()
                                       Dim forma As FrmPln02 = Application.OpenForms.OfType(Of FrmPln02).FirstOrDefault()
                                       ' Ticks that arrive before the form exists and is visible
                                       ' return without doing anything.
                                       If hecho OrElse forma Is Nothing OrElse Not forma.Visible Then Exit Sub
                                       If (forma.bgwPedidos.IsBusy OrElse forma.Mensajes.Text <> "") AndAlso Now < limite Then Exit Sub
                                       ' The flag is set before the steps because DoEvents and the
                                       ' report can pump messages. That raises further ticks,
                                       ' which would otherwise start a second run.
                                       hecho = True
                                       MuestraOrdenPln02(forma, ORDEN_ASIGNAR)
                                       SeleccionaPartidaPln02(forma, "PT-101")
                                       ' The selector passed by each test decides which menu item
                                       ' is clicked. Its output is the file that Reporte reads
                                       ' afterwards.
                                       reporte(forma).PerformClick()
                                       Application.DoEvents()
                                       ' Closing the form ends its modal loop, which lets the
                                       ' PerformClick at the bottom return.
                                       forma.tstSalir.PerformClick()
                                   End Sub
            cierra.Start()
            reloj.Start()
            ' The menu opens FrmPln02 modally, so this call blocks until tstSalir closes it. Both
            ' timers tick inside that loop.
            principal.mnuAsignacionRecursos.PerformClick()
            ' Both timers are stopped and disposed before the main form is disposed, so no tick
            ' runs once the test has moved on.
            reloj.Stop()
            reloj.Dispose()
            cierra.Stop()
            cierra.Dispose()
        End Using
        Return dialogos
    End Function

    Private Shared Function Ruta(nombre As String) As String
        ' The name ends with the day, month and year without zero padding, then .xlsx, under
        ' C/ReportesProduccion in the current directory. Delete and read each recompute it from
        ' Now.
        Return Path.Combine(Directory.GetCurrentDirectory(), "C", "ReportesProduccion", nombre & Now.Day & "-" & Now.Month & "-" & Now.Year & ".xlsx")
    End Function

    ''' <summary>
    ''' Corre el reporte y lee la primera hoja de su libro: renglón r, columna c en (r - 1)(c - 1).
    ''' </summary>
    Private Function Reporte(nombre As String, menu As Func(Of FrmPln02, ToolStripMenuItem)) As String()()
        ' Deleting first ensures the file read below was written by this run. File.Delete does
        ' nothing when the file is absent.
        File.Delete(Ruta(nombre))
        Assert.Empty(DesdeElMenu(menu))
        ' The first line is skipped and reading stops at the first line starting with "[". Each
        ' remaining line is split on tabs into its cells.
        Return File.ReadAllLines(Ruta(nombre)).Skip(1).TakeWhile(Function(l) Not l.StartsWith("[")).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    Private Shared Function Celda(hoja As String()(), fila As Integer, columna As Integer) As String
        ' Rows or columns past the end yield "", so a short row compares as empty. Example:
        ' Celda(hoja, 23, 4) reads hoja(22)(3).
        If fila > hoja.Length OrElse columna > hoja(fila - 1).Length Then Return ""
        Return hoja(fila - 1)(columna - 1)
    End Function

    <Fact>
    Public Sub PorProductoEscribeElEncabezadoYLaLineaDeLaOrden()
        Dim hoja = Reporte("PlaneacionPorProducto", Function(f) f.TsmPorProducto)
        Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, Celda(hoja, 3, 1))
        ' The lot code is the order followed by "P01->P", and this cell wraps it in asterisks.
        Assert.Equal("*" & ORDEN_ASIGNAR & "P01->P*", Celda(hoja, 6, 1))
        Assert.Equal("PT-101", Celda(hoja, 7, 3))
        Assert.Equal({"INFORMACIÓN DEL PEDIDO", "INFORMACIÓN DEL PROCESO"}, {Celda(hoja, 7, 1), Celda(hoja, 7, 7)})
        Assert.Equal("Clave", Celda(hoja, 8, 1))
        Assert.Equal("Tapa 38mm", Celda(hoja, 8, 2))
        Assert.Equal("Cliente Uno", Celda(hoja, 8, 5))
        Assert.Equal("OC-778", Celda(hoja, 8, 10))
        Assert.Equal("1,000.00", Celda(hoja, 9, 6))
        ' The dates come from the constructor and are compared through CStr in the current
        ' culture, followed by two spaces and the turn.
        Assert.Equal(CStr(inicio) & "  T1", Celda(hoja, 10, 2))
        Assert.Equal(CStr(fin) & "  T2", Celda(hoja, 10, 4))
        Assert.Equal("INY", Celda(hoja, 10, 6))
        Assert.Equal(3.5D, CDec(Celda(hoja, 11, 2)))
        Assert.Equal(0.8D, CDec(Celda(hoja, 11, 4)))
        Assert.Equal(2D, CDec(Celda(hoja, 11, 6)))
        Assert.Equal("INY-01", Celda(hoja, 11, 10))
        Assert.Equal("M-07", Celda(hoja, 12, 2))
        Assert.Equal("4", Celda(hoja, 12, 4))
        Assert.Equal("12", Celda(hoja, 12, 6))
        Assert.Equal(4.17D, CDec(Celda(hoja, 12, 8)))
        Assert.Equal("ESTRUCTURA", Celda(hoja, 21, 2))
        ' La línea del terminado en la orden, y ninguna de las otras órdenes que lo llevan.
        Assert.Equal({"", ORDEN_ASIGNAR & "P01->P", "0", "PT-101"}, hoja(22))
        ' Row 24 has no fourth cell, so no further structure line follows.
        Assert.Equal("", Celda(hoja, 24, 4))
    End Sub

    <Fact>
    Public Sub AgrupadoPorMateriaPrimaEscribeLosComponentesDeLaOrden()
        Dim hoja = Reporte("PlaneacionPorMP", Function(f) f.TsmAgrupado)
        Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, Celda(hoja, 4, 1))
        Assert.Equal("*" & ORDEN_ASIGNAR & "P01->P*", Celda(hoja, 6, 6))
        Assert.Equal("PT-101", Celda(hoja, 4, 11))
        Assert.Equal("Tapa 38mm", Celda(hoja, 8, 2))
        Assert.Equal("Cliente Uno", Celda(hoja, 8, 5))
        Assert.Equal("OC-778", Celda(hoja, 8, 10))
        Assert.Equal({"Lote Producto", "Caducidad", "Preparador"}, {Celda(hoja, 16, 1), Celda(hoja, 16, 4), Celda(hoja, 16, 7)})
        Assert.Equal({"Liberación Agua", "Liberación Final"}, {Celda(hoja, 17, 1), Celda(hoja, 17, 4)})
        Assert.Equal("CMP-1", Celda(hoja, 20, 1))
        Assert.Equal("Liner 38mm", Celda(hoja, 20, 6))
        Assert.Equal("2000", Celda(hoja, 20, 10))
        Assert.Equal("PIEZA", Celda(hoja, 20, 11))
        ' Twenty rows means row 20, holding CMP-1, is the last before the "[" line. The finished
        ' product is not listed among the components.
        Assert.Equal(20, hoja.Length)
    End Sub

    <Fact>
    Public Sub AgrupadoPorComponentesEscribeLasLineasDeLaOrden()
        ' This uses the same file name as the materials report. Reporte deletes it first, so
        ' neither test reads the other's output.
        Dim hoja = Reporte("PlaneacionPorMP", Function(f) f.TsmAgrupadoComponentes)
        Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, Celda(hoja, 4, 1))
        Assert.Equal("*" & ORDEN_ASIGNAR & "P01->P*", Celda(hoja, 6, 6))
        Assert.Equal("PT-101", Celda(hoja, 4, 11))
        Assert.Equal("Cliente Uno", Celda(hoja, 8, 5))
        Assert.Equal({"PT-101", "Tapa 38mm", "1000", "PIEZA"}, {Celda(hoja, 20, 1), Celda(hoja, 20, 6), Celda(hoja, 20, 10), Celda(hoja, 20, 11)})
        Assert.Equal({"CMP-1", "Liner 38mm", "2000", "PIEZA"}, {Celda(hoja, 23, 1), Celda(hoja, 23, 6), Celda(hoja, 23, 10), Celda(hoja, 23, 11)})
        ' The finished product on row 20 and the component on row 23 are the only lines, and the
        ' sheet ends with the component.
        Assert.Equal(23, hoja.Length)
    End Sub

    <Fact>
    Public Sub EtiquetaDeProductoEscribeClienteProductoYLote()
        Dim hoja = Reporte("etiquetaProducto1", Function(f) f.TsmEtiquetasDeProductos)
        Assert.Equal(ORDEN_ASIGNAR & "P01->P", Celda(hoja, 1, 3))
        ' 250 is the value set on CIMPORTEEXTRA1 of the finished product in the constructor.
        Assert.Equal(250D, CDec(Celda(hoja, 2, 1)))
        Assert.Equal("Tapa 38mm", Celda(hoja, 3, 1))
        Assert.Equal(ORDEN_ASIGNAR & "P01->P", Celda(hoja, 4, 2))
        Assert.Equal("Andén 2", Celda(hoja, 10, 2))
        Assert.Equal("OC-778", Celda(hoja, 11, 2))
    End Sub

    <Fact>
    Public Sub EtiquetaEscribeClienteProductoYLote()
        ' This is a different file from etiquetaProducto1, and the two label layouts place the
        ' same values in other cells.
        Dim hoja = Reporte("etiquetaProducto2", Function(f) f.TsmEtiqueta)
        Assert.Equal(250D, CDec(Celda(hoja, 1, 5)))
        Assert.Equal("Caja azul", Celda(hoja, 2, 5))
        Assert.Equal(ORDEN_ASIGNAR & "P01->P", Celda(hoja, 4, 2))
        Assert.Equal("Andén 2", Celda(hoja, 6, 2))
        Assert.Equal("OC-778", Celda(hoja, 7, 2))
        Assert.Equal(ORDEN_ASIGNAR & "P01->P", Celda(hoja, 10, 1))
        Assert.Equal("Tapa 38mm", Celda(hoja, 13, 1))
    End Sub

    <Fact>
    Public Sub EtiquetaDeUnaOrdenOPLeeSuTransaccionYNoElPedidoDelMismoFolio()
        ' The plan lines and the tracking record are both marked OP for the same order.
        Sql("UPDATE planea_produccion SET tipodoc='OP' WHERE orden=@p0", ORDEN_ASIGNAR)
        Sql("UPDATE seguimiento SET tipodoc='OP' WHERE cfolio=@p0", ORDEN_ASIGNAR)
        ' This transaction carries the order's folio and the OP concept, and it has no extra
        ' texts, unlike the admDocumentos record updated in the constructor.
        Sql("INSERT INTO transacciodocto (iddocto, folio, concep, serie, fecha, codcteprov) VALUES (1, @p0, 'OP', '', @p1, 'C001')", ORDEN_ASIGNAR, Today)
        Dim hoja = Reporte("etiquetaProducto2", Function(f) f.TsmEtiqueta)
        ' With tipodoc OP, the lot suffix changes from "P" to "OP".
        Assert.Equal(ORDEN_ASIGNAR & "P01->OP", Celda(hoja, 4, 2))
        ' The OP transaction carries no extra texts; those of the sales order 5001 are not its own.
        Assert.Equal({"", "", ""}, {Celda(hoja, 2, 5), Celda(hoja, 6, 2), Celda(hoja, 7, 2)})
    End Sub

End Class
