' Lets the user spread one product's quantity across the values of its characteristic in the
' DgvValores grid, then hands the total back through the shared FrmGen002_Busquedas.GCodigo. Load
' reads the product code from OdbConnection.GCampo1 and builds the columns according to banderaG.
' It fills the rows either from warehouse movements, when OdbConnection.sTipo is "ALMACEN", or
' from the comma-separated entries in OdbConnection.lstCaracteristicas. While the user edits,
' Valid filters keystrokes and DgvValores_CellEndEdit formats values, checks stock or recomputes
' the total. The accept button writes the rows back into lstCaracteristicas and compares their
' total with dCantReq, so the caller sets banderaG, iidAlmacen, dCantReq and
' sIdMovimientosCaracteristica before the form loads.
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Public Class Frmvts09

    ''**********************************09 Datos valores ctivos fijos*********************************

    Dim IClsDevuelveDts As New CLSdevuelveDts()
    Dim iClsFuncionesTK As New ClsFuncionesTK()
    Dim iClsManttoTablas As New ClsManttoTablas()

    Public columna, maxA, maxB, maxC, renglonGrid As Integer
    ''' <summary>
    ''' Mode flag read by Load, DgvValores_KeyDown, DgvValores_CellEndEdit and the accept button, so
    ''' the column layout and the behaviour of those handlers follow its value.
    ''' </summary>
    Public banderaG As Byte
    Property DRenglonGrid() As Integer
        Get
            Return renglonGrid
        End Get
        Set(ByVal value As Integer)
            renglonGrid = value
        End Set
    End Property
    ''' <summary>
    ''' Mode 1 adds required, origin, stock and suggested columns. Other values add one column per
    ''' characteristic value plus a total, and mode 2 also adds a required column. It must be set before Load.
    ''' </summary>
    Property DBanderaG() As Byte
        Get
            Return banderaG
        End Get
        Set(ByVal value As Byte)
            banderaG = value
        End Set
    End Property

    Dim ColCantidad As New DataGridViewTextBoxColumn

    ''' <summary>
    ''' Holds the text built from accepted keystrokes in the cell being edited; Valid measures
    ''' length and decimals against it, and it restarts empty on Load and whenever an editing
    ''' control is shown.
    ''' </summary>
    Public textGrid As String = Nothing
    Const anchoCol As Integer = 50
    ''' <summary>
    ''' Two-dimensional table whose column 0, per row, is read by ponSelec as the last grid column
    ''' of a group; while it is Nothing, ponSelec does nothing.
    ''' </summary>
    Dim ColumHeader(,) As Integer
    ''' <summary>
    ''' catalogoF3 takes this rectangle's X and Y in grid coordinates and converts them to the
    ''' screen point where the popup window is placed.
    ''' </summary>
    Private r As Rectangle = New Rectangle()
    ''' <summary>
    ''' Load stores "start,end" text here at the index of each entry in the characteristic list;
    ''' slots 1 to 3 start as "0,0".
    ''' </summary>
    Dim iPosCar(66) As String

    ''' <summary>
    ''' Product code copied from OdbConnection.GCampo1 on Load; it is the first field of every entry
    ''' the accept button writes to lstCaracteristicas and the prefix used to remove this product's
    ''' entries.
    ''' </summary>
    Dim sCodProd As String = Nothing
    ''' <summary>
    ''' Required quantity; when it is greater than 0, the accept button refuses to close unless the
    ''' grid total equals it exactly.
    ''' </summary>
    Public dCantReq As Double
    ''' <summary>
    ''' Warehouse id that limits the stock sum computed for the Existencias column in mode 1.
    ''' </summary>
    Public iidAlmacen As Integer

    Property BdCantReq() As Double
        Get
            Return dCantReq
        End Get
        Set(ByVal value As Double)
            dCantReq = value
        End Set
    End Property

    ''' <summary>
    ''' The Double passed to the setter is converted to the Integer field, so a fractional warehouse
    ''' id is rounded to the nearest whole number.
    ''' </summary>
    Property BidAlmacen() As Double
        Get
            Return iidAlmacen
        End Get
        Set(ByVal value As Double)
            iidAlmacen = value
        End Set
    End Property

    Dim caracteristicas As New List(Of ClsCaracteristicas)
    ''' <summary>
    ''' Returns the form's own list instance, so items a caller adds or removes through it change
    ''' the list held here.
    ''' </summary>
    Public ReadOnly Property _caracteristicas() As List(Of ClsCaracteristicas)
        Get
            Return caracteristicas
        End Get
    End Property

    ''' <summary>
    ''' In warehouse mode outside AdminPAQ, text holding a comma is read as a list of movement ids
    ''' ending in a comma; otherwise it is split into folio, concept and product code.
    ''' </summary>
    Public sIdMovimientosCaracteristica As String

    ''' <summary>
    ''' Stores 0 in the shared GCodigo before closing, whereas the accept button stores the grid
    ''' total there.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        FrmGen002_Busquedas.GCodigo = 0
        cerrar()
    End Sub

    Private Sub cerrar()
        Me.Close()
    End Sub

    Private Sub Frmvts09_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Valores del producto
            Dim iIdPadre As Integer = IClsDevuelveDts.DevuelveValor(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "cidprodu01", "cidproducto"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10005", "admproductos"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "where ccodigop01='", "where ccodigoproducto='") & sqlTexto(OdbConnection.GCampo1) & "'", "I")

            sCodProd = OdbConnection.GCampo1

            'Valores de las caracteristicas del producto 
            Dim sql As String = If(OdbConnection.sTipoSistema = "AdminPAQ", IClsDevuelveDts.DevuelveValor("ALLTRIM (str(CIDPADRE01))+',0' caracteristicas", "mgw10005", "WHERE CCODIGOP01 ='" & sqlTexto(OdbConnection.GCampo1) & "'", "S").Trim(), IClsDevuelveDts.DevuelveValor("LTRIM (rtrim( str(CIDPADRECARACTERISTICA1)))+',0' caracteristicas", "admProductos", "WHERE CCODIGOPRODUCTO='" & sqlTexto(OdbConnection.GCampo1) & "'", "S").Trim())

            Dim separador() As String = sql.Split(",")

            iPosCar(1) = "0,0"
            iPosCar(2) = "0,0"
            iPosCar(3) = "0,0"

            Dim ColumInicA, ColumInicB As Integer
            Dim con As Integer

            DgvValores.Rows.Clear()
            DgvValores.Columns.Clear()
            ColumInicA = 15
            ColumInicB = 0
            con = 0

            ' For each nonzero id, the characteristic's name becomes a 42-pixel column when it is
            ' not empty, so column 0 holds the characteristic in every mode.
            For Each carac As String In separador

                ' The string is compared with a number under late binding, so the appended "0"
                ' entry and a product whose parent id is 0 add no column.
                If carac <> 0 Then

                    Dim dat As Data.DataTable = If(OdbConnection.sTipoSistema = "AdminPAQ", IClsDevuelveDts.DevuelveDTS("CNEMOCAR01,CVALORCA01", "mgw10022", "where CIDPADRE01=" & carac, 0).Tables(0), IClsDevuelveDts.DevuelveDTS("CNEMOCARACTERISTICA,CVALORCARACTERISTICA", "admCaracteristicasValores", "where CIDPADRECARACTERISTICA=" & carac, 0).Tables(0))

                    ColumInicA = ColumInicB + 1

                    Dim gridColumn As New DataGridViewTextBoxColumn
                    Dim nomCar As String = If(OdbConnection.sTipoSistema = "AdminPAQ", IClsDevuelveDts.DevuelveValor("CNOMBREC01", "mgw10021", "where CIDPADRE01=" & carac, "S").Trim(), IClsDevuelveDts.DevuelveValor("CNOMBRECARACTERISTICA", "admCaracteristicas", "where CIDPADRECARACTERISTICA=" & carac, "S").Trim())

                    If nomCar <> "" Then
                        gridColumn.Name = nomCar
                        gridColumn.Width = 42
                        gridColumn.HeaderText = nomCar
                        DgvValores.Columns.Add(gridColumn)
                    End If

                    ' ColumInicB stays 0, so with the example {"15","0"} this stores "1,0" in
                    ' iPosCar(0).
                    iPosCar(con) = ColumInicA & "," & ColumInicB

                End If

                ' con advances for zero entries as well, so the iPosCar index always matches the
                ' entry's position in separador.
                con += 1

            Next

            ' Mode 1 layout is characteristic, Requerido, Origen, Existencias, Sugerido; later
            ' code reaches these by offsets from the last column (Count-4 Requerido, Count-3
            ' Origen, Count-2 Existencias, Count-1 Sugerido).
            If banderaG = 1 Or banderaG = 2 Then
                Dim col1 As New DataGridViewTextBoxColumn
                col1.Name = "cCantidad"
                col1.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col1.HeaderText = "Requerido"
                col1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvValores.Columns.Add(col1)
            Else
            End If

            If banderaG = 1 Then
                Dim col2 As New DataGridViewTextBoxColumn
                col2.Name = "cOrigen"
                col2.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col2.HeaderText = "Origen"
                col2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvValores.Columns.Add(col2)
                Dim col3 As New DataGridViewTextBoxColumn
                col3.Name = "cExistencia"
                col3.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col3.HeaderText = "Existencias"
                col3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvValores.Columns.Add(col3)
                Dim col4 As New DataGridViewTextBoxColumn
                col4.Name = "cSugerido"
                col4.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col4.HeaderText = "Sugerido"
                col4.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvValores.Columns.Add(col4)
            Else

                ' Outside mode 1, each value of the first characteristic becomes a column whose
                ' header is the value text; values S, M and L give cCaracteristica1 to
                ' cCaracteristica3 headed S, M, L, followed by cTotal. Entries in
                ' lstCaracteristicas are matched to these headers.
                Dim dCaracteristicas As Data.DataTable = IClsDevuelveDts.DevuelveDTS("CVALORCARACTERISTICA", "admCaracteristicasValores", "where CIDPADRECARACTERISTICA=" & separador(0), 0).Tables(0)
                Dim filas As Integer = dCaracteristicas.Rows.Count - 1
                For i As Integer = 0 To filas
                    Dim gridColumn1 As New DataGridViewTextBoxColumn
                    gridColumn1.Name = "cCaracteristica" & i + 1
                    gridColumn1.HeaderText = dCaracteristicas(i).Item(0)
                    gridColumn1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DgvValores.Columns.Add(gridColumn1)
                Next

                Dim gridColumn As New DataGridViewTextBoxColumn
                gridColumn.Name = "cTotal"
                gridColumn.HeaderText = "Total"
                gridColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DgvValores.Columns.Add(gridColumn)
            End If

            textGrid = ""

            ' In warehouse mode, rows are filled by index i and a new empty row is added after
            ' each one, so an empty row exists before each fill and one is left trailing at the
            ' end.
            If OdbConnection.sTipo = "ALMACEN" Then
                DgvValores.Rows.Add()

                Dim dCantOrd, dCantAsig As Data.DataTable
                dCantOrd = New Data.DataTable
                Dim vTipoUnidad As String = ""

                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    ' AdminPAQ reads the units and characteristic value ids of movement
                    ' OdbConnection.iIdMov.
                    dCantAsig = IClsDevuelveDts.DevuelveDTS("cunidades,mgw10004.cidvalor01,cidvalor02,cidvalor03",
                                                           "mgw10010 INNER JOIN mgw10004 ON mgw10010.cidprodu01=mgw10004.cidprodu01 INNER JOIN mgw10022 ON mgw10004.cidvalor01=mgw10022.cidvalor01",
                                                           "WHERE cidmovto01=" & OdbConnection.iIdMov, 0).Tables(0)
                ElseIf sIdMovimientosCaracteristica.Contains(",") Then
                    ' The trailing comma is dropped first because sqlListaNumeros converts every
                    ' piece and an empty last piece would throw; "101,102," becomes "101,102".
                    sIdMovimientosCaracteristica = sIdMovimientosCaracteristica.Substring(0, sIdMovimientosCaracteristica.Length - 1)
                    vTipoUnidad = "Salidas"
                    dCantAsig = IClsDevuelveDts.DevuelveDTS("cunidades,admProductosDetalles.cidvalorCaracteristica1,cidvalorCaracteristica2,cidvalorCaracteristica3",
                                                           "admMovimientos INNER JOIN admProductosDetalles ON admMovimientos.cidproducto=admProductosDetalles.cidproducto INNER JOIN admcaracteristicasValores ON admProductosDetalles.cidvalorcaracteristica1=admcaracteristicasValores.cidvalorcaracteristica",
                                                           "WHERE cidmovtoowner in (" & sqlListaNumeros(sIdMovimientosCaracteristica) & ")", 0).Tables(0)
                Else

                    '''''ENTRADAS'''''''
                    vTipoUnidad = "Entradas"

                    ' datl(0) is used as the folio, datl(1) as the concept and datl(2) as the
                    ' product code; concept "OP" reads from the transacciodocto tables, and any
                    ' other concept reads from admDocumentos.
                    Dim datl() As String = sIdMovimientosCaracteristica.Split(",")
                    If datl(1) = "OP" Then
                        dCantAsig = IClsDevuelveDts.DevuelveDTS("CVALORCARACTERISTICA,EC.cantidad",
                                                   "transacciodocto TD inner join transacciomovi TM on TD.iddocto=TM.iddocto inner join admProductos M5 on TM.idprod=M5.CIDPRODUCTO inner join tblEstrucCaracteristicas EC on TM.idmovi=EC.idcodpad inner join admCaracteristicasValores CV on EC.idcaract01=CV.CIDVALORCARACTERISTICA",
                                                   "where folio=" & sqlNumero(datl(0)) _
                                                   & " and concep='" & sqlTexto(datl(1)) & "' and CCODIGOPRODUCTO='" & sqlTexto(datl(2)) & "'", 0).Tables(0)
                    Else
                        dCantAsig = IClsDevuelveDts.DevuelveDTS("CVALORCARACTERISTICA,EC.cantidad",
                                           "admDocumentos M8 inner join admMovimientos M10 on M8.CIDDOCUMENTO=M10.CIDDOCUMENTO inner join admProductos M5 on M10.CIDPRODUCTO=M5.CIDPRODUCTO inner join tblEstrucCaracteristicas EC on M10.CIDMOVIMIENTO=EC.idcodpad inner join admCaracteristicasValores CV on EC.idcaract01=CV.CIDVALORCARACTERISTICA",
                                           "where CFOLIO=" & sqlNumero(datl(0)) _
                                           & " and M10.CIDDOCUMENTODE=2 and CCODIGOPRODUCTO='" & sqlTexto(datl(2)) & "'", 0).Tables(0)
                    End If

                    ' Units already present, summed per value text, in child movements of the
                    ' movements that tblplaneamov links to planning datl(0); later subtracted from
                    ' the assigned quantities.
                    dCantOrd = IClsDevuelveDts.DevuelveDTS("CVALORCARACTERISTICA,sum(cunidades)",
                                                        "admMovimientos INNER JOIN admProductosDetalles ON admMovimientos.cidproducto=admProductosDetalles.cidproducto INNER JOIN admcaracteristicasValores ON admProductosDetalles.cidvalorcaracteristica1=admcaracteristicasValores.cidvalorcaracteristica",
                                                        "WHERE cidmovtoowner in (select CIDMOVIMIENTO from tblplaneamov PM inner join admMovimientos M10 on PM.idmovim=M10.CIDMOVIMIENTO WHERE idplanea=" & sqlNumero(datl(0)) & " and M10.CIDDOCUMENTODE=32) group by CVALORCARACTERISTICA", 0).Tables(0)

                End If


                If vTipoUnidad = "Salidas" Then


                    Dim dConsEntradas As Data.DataTable


                    'ENTRADAS SALIDAS
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        ' Finds the ids of movements that match the text in lblElimina and the
                        ' product code in Label1.
                        dConsEntradas = IClsDevuelveDts.DevuelveDTS("cidmovim01",
                                                "mgw10010",
                                                "WHERE ciddocum02=32 AND ctextoex01='" & sqlTexto(Me.lblElimina.Text) & "' and cidprodu01=(select cidprodu01 from mgw10005 WHERE ccodigop01='" & sqlTexto(Me.Label1.Text) & "')", 0).Tables(0)
                    Else
                        dConsEntradas = IClsDevuelveDts.DevuelveDTS("cidmovimiento",
                                                    "admMovimientos",
                                                    "WHERE ciddocumentode=32 AND ctextoextra1='" & sqlTexto(Me.lblElimina.Text) & "' and cidproducto=(select cidproducto from admproductos WHERE ccodigoproducto='" & sqlTexto(Me.Label1.Text) & "')", 0).Tables(0)
                    End If


                    Dim stmpSalidas As String = Nothing
                    ' Builds an OR filter from those ids, such as ids 5 and 9 giving
                    ' "cidmovtoowner=5 OR cidmovtoowner=9 OR ", and then cuts the final "OR " from
                    ' the end.
                    For n As Integer = 0 To dConsEntradas.Rows.Count - 1

                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            stmpSalidas &= "cidmovto01=" & dConsEntradas(n).Item(0) & " OR "
                        Else
                            stmpSalidas &= "cidmovtoowner=" & dConsEntradas(n).Item(0) & " OR "
                        End If
                    Next
                    If stmpSalidas <> "" Then
                        stmpSalidas = stmpSalidas.Substring(0, stmpSalidas.Length - 3)
                    End If

                    ' Each assigned row becomes a grid row: column 0 the value text, column 1 the
                    ' units and column 2 the units found under the OR filter for the same value.
                    For i As Integer = 0 To dCantAsig.Rows.Count - 1
                        Dim cCaracteristica As String

                        ' Item(1) is the first characteristic-value id in the selected columns (the AdminPAQ
                        ' branch reads Item(2), the second).
                        cCaracteristica = If(OdbConnection.sTipoSistema = "AdminPAQ", IClsDevuelveDts.DevuelveValor("cnemocar01", "mgw10022", "WHERE cidvalor01=" & dCantAsig(i).Item(2), "S").Trim(),
                                                IClsDevuelveDts.DevuelveValor("CVALORCARACTERISTICA", "admcaracteristicasValores", "WHERE cidvalorcaracteristica=" & dCantAsig(i).Item(1), "S").Trim())

                        Dim cantOrigen As String
                        If stmpSalidas <> "" Then

                            ' Sums units for this value only within the movements of the OR
                            ' filter; with no such movements the origin is "0" without a query.
                            cantOrigen = If(OdbConnection.sTipoSistema = "AdminPAQ", IClsDevuelveDts.DevuelveValor("sum(cunidades)", "mgw10010 INNER JOIN mgw10004 ON mgw10010.cidprodu01=mgw10004.cidprodu01 INNER JOIN mgw10022 ON mgw10004.cidvalor01=mgw10022.cidvalor01", "WHERE cnemocar01='" & sqlTexto(cCaracteristica) & "' and (" & stmpSalidas & ")", "S"),
                                                          IClsDevuelveDts.DevuelveValor("sum(cunidades)", "admMovimientos INNER JOIN admProductosDetalles ON admMovimientos.cidproducto=admProductosDetalles.cidproducto INNER JOIN admcaracteristicasValores ON admProductosDetalles.cidvalorcaracteristica1=admcaracteristicasValores.cidvalorcaracteristica", "WHERE CVALORCARACTERISTICA='" & sqlTexto(cCaracteristica) & "' AND (" & stmpSalidas & ")", "S"))

                            ' An empty sum that comes back as the text "NULL" is shown as 0.
                            If cantOrigen = "NULL" Then
                                cantOrigen = "0"
                            End If
                        Else
                            cantOrigen = "0"
                        End If
                        Me.DgvValores.Item(0, i).Value = cCaracteristica
                        Me.DgvValores.Item(1, i).Value = dCantAsig(i).Item(0)
                        Me.DgvValores.Item(2, i).Value = cantOrigen
                        DgvValores.Rows.Add()
                    Next

                Else
                    'UNIDADES(existencias) por regalias por planeacion de compras
                    Me.DgvValores.Columns(3).Visible = False

                    ' This branch runs after column 3 is hidden. Column 5 gets the value text and
                    ' column 6 the assigned quantity minus the units already ordered for the same
                    ' value.
                    For i As Integer = 0 To dCantAsig.Rows.Count - 1
                        Me.DgvValores.Item(5, i).Value = dCantAsig(i).Item(0)
                        Dim valOrig As Double = 0
                        ' Linear search for the first ordered row with the same value text; with
                        ' no match valOrig stays 0.
                        For j As Integer = 0 To dCantOrd.Rows.Count - 1
                            If dCantOrd(j).Item(0) = dCantAsig(i).Item(0) Then
                                valOrig = dCantOrd(j).Item(1)
                                Exit For
                            End If
                        Next
                        ' Worked case: cantidad 10 with 4 already ordered and 2 unit decimals
                        ' shows 6.00.
                        Me.DgvValores.Item(6, i).Value = FormatNumber(dCantAsig(i).Item(1) - valOrig, OdbConnection.iDecimalesUnidades)
                        DgvValores.Rows.Add()
                    Next
                End If

            Else
                'caracteristisca del producto (conupq)

                Dim iFila As Integer = 0
                Dim cmpIn, cmpFin, iAlm As Integer

                ' Outside warehouse mode the grid is rebuilt from the shared list, using only
                ' entries whose first field equals the current product code.
                For I As Integer = 0 To OdbConnection.lstCaracteristicas.Count - 1
                    ' Entries in lstCaracteristicas are read here as comma-separated text: the
                    ' product code first, then a value, then a quantity or further values.
                    Dim sepCaract() As String = OdbConnection.lstCaracteristicas(I).Split(",")

                    If sepCaract(0) = OdbConnection.GCampo1 Then
                        ' Outside mode 1 every matching entry writes into row 0, so one row
                        ' accumulates all values; mode 1 adds a row per entry.
                        If DgvValores.RowCount = 0 Or banderaG = 1 Then
                            DgvValores.Rows.Add()
                        End If
                        ' Headers from column 1 up to the one before the total are searched. A
                        ' match goes into row 0, and the running sum goes into the total, the
                        ' last column.
                        For J As Integer = 1 To DgvValores.Columns.Count - 2
                            If DgvValores.Columns(J).HeaderText = sepCaract(1) Then
                                DgvValores.Item(J, 0).Value = sepCaract(2)
                                ' The total cell starts as Nothing, which late-bound addition
                                ' treats as 0; entries "P1,S,2" and "P1,M,3" leave S=2, M=3 and a
                                ' total of 5.
                                DgvValores.Item(DgvValores.Columns.Count - 1, 0).Value = FormatNumber(DgvValores.Item(DgvValores.Columns.Count - 1, 0).Value + CDbl(sepCaract(2)), OdbConnection.iDecimalesUnidades)
                                Exit For
                            End If
                        Next

                        If banderaG = 1 Then
                            DgvValores.Item(0, iFila).Value = sepCaract(1)
                            ' The fields after the product code are resolved to characteristic
                            ' value ids: field 1 always, field 2 with three or more fields, field
                            ' 3 with four; missing ones become 0.
                            Select Case sepCaract.Length
                                Case 4
                                    cmpIn = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(1)) & "'", "I")
                                    cmpFin = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(2)) & "'", "I")
                                    iAlm = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(3)) & "'", "I")
                                Case 3
                                    cmpIn = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(1)) & "'", "I")
                                    cmpFin = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(2)) & "'", "I")
                                    iAlm = 0
                                Case 2
                                    cmpIn = IClsDevuelveDts.DevuelveValor("CIDVALORCARACTERISTICA", "admCaracteristicasValores", "where CVALORCARACTERISTICA='" & sqlTexto(sepCaract(1)) & "'", "I")
                                    cmpFin = 0
                                    iAlm = 0
                            End Select

                            Dim celda As DataGridViewCell = DgvValores.Item(DgvValores.Columns.Count - 2, iFila)
                            ' Stock for the Existencias cell: child movements in warehouse
                            ' iidAlmacen add their units when cAfectaExistencia is 1, subtract
                            ' them when it is 2 and count zero otherwise. The query picks the
                            ' child product of iIdPadre whose first value id is cmpIn, so 10 in
                            ' and 3 out shows 7.
                            celda.Value = FormatNumber(IClsDevuelveDts.DevuelveValor("sum( case when M2.cAfectaExistencia=1 then M2.cUnidades when M2.cAfectaExistencia=2 then 0-M2.cUnidades else 0 end )", "admMovimientos M1 inner join admMovimientos M2 on M1.CIDMOVIMIENTO=M2.CIDMOVTOOWNER", "where M2.cIdProducto=(select CIDPRODUCTO from admProductosDetalles where CIDPRODUCTOPADRE=" & iIdPadre & " and CIDVALORCARACTERISTICA1=" & cmpIn & ")  and M1.CIDALMACEN=" & iidAlmacen & " and M1.CIDPRODUCTO=" & iIdPadre, "I"), OdbConnection.iDecimalesUnidades)
                        End If
                        ' iFila counts only matching entries, so in mode 1 the nth matching entry
                        ' fills row n.
                        iFila += 1
                    End If
                Next

                Dim filaGrid As Byte = 0
                DgvValores.Rows.Add()
                ' Outside modes 1 and 2, row 0 is labelled "Producto" and the label column is
                ' locked; the accept button needs column 0 to be non-empty before it reads a row.
                If banderaG <> 1 And banderaG <> 2 Then
                    DgvValores.Item(0, 0).Value = "Producto"
                    DgvValores.Columns(0).ReadOnly = True
                End If

            End If

        Catch ex As Exception
            ' Any failure shows its message and leaves the grid as far as it was built.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub dgvprocesos_CellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


    Private Sub DgvValores_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvValores.CellContentClick
        If e.RowIndex > 0 Then
        End If
    End Sub

    Private Sub DgvValores_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvValores.KeyDown

        ' Only mode 2 reacts to keys, and only Enter in the column just before the total.
        If banderaG = 2 Then

            If e.KeyCode = Keys.Enter Then

                If DgvValores.CurrentCell.ColumnIndex = DgvValores.Columns.Count - 2 Then

                    ' The total of the current row takes the value two columns left of it,
                    ' formatted to the unit decimals.
                    DgvValores.Item(DgvValores.Columns.Count - 1, DgvValores.CurrentRow.Index).Value =
                        FormatNumber(DgvValores.Item(DgvValores.Columns.Count - 3, DgvValores.CurrentRow.Index).Value, OdbConnection.iDecimalesUnidades)

                End If

            Else

                If DgvValores.CurrentRow.Index = DgvValores.RowCount - 1 Then



                End If

            End If
        End If

    End Sub

    Private Sub ponSelec(ByRef columna As Integer, ByRef renglon As Integer)
        Try
            Dim rmin As Integer = 0
            Dim rmax As Integer = 0
            Dim cmin As String = Nothing
            Dim cmax As String = Nothing
            Dim colum As Integer = 0
            Dim ren As Integer = 0

            ' Scans ColumHeader rows in order for the first group whose last column is at or
            ' beyond the given column. rmin becomes the previous group's end plus 1, or 1 for the
            ' first group, and rmax becomes that group's end.
            If ColumHeader IsNot Nothing Then
                For I As Integer = 0 To ColumHeader.Length / 2 - 1
                    If columna <= ColumHeader(I, 0) Then
                        If I = 0 Then
                            rmin = 1
                        Else
                            rmin = ColumHeader(I - 1, 0) + 1
                        End If
                        rmax = ColumHeader(I, 0)
                        colum = I
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub insertaColumna()
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub eliminarRegistro()

        Try
            ' Removes the current row only after a Yes answer; with no current row the exception
            ' is caught and shown.
            If MsgBox("Desea eliminar el registro seleccionado", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = vbYes Then
                DgvValores.Rows.RemoveAt(DgvValores.CurrentRow.Index)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Function agregarRenglon() As Byte

        Try
            ' A row is added only when the current cell is not empty. No return value is assigned,
            ' so the function yields 0.
            If Me.DgvValores(Me.DgvValores.CurrentCell.ColumnIndex, Me.DgvValores.CurrentRow.Index).Value <> "" Then
                Me.DgvValores.Rows.Add()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub desactivaCelda(ByRef inicio As Integer, ByRef fin As Integer)

    End Sub

    Private Sub dgvprocesos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)


    End Sub

    Private Sub sumaCantidad()

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub DgvValores_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvValores.CellEndEdit
        If banderaG = 1 Then
            ' In mode 1 only the last column, Sugerido, is validated; edits in other columns are
            ' just formatted.
            If e.ColumnIndex = DgvValores.Columns.Count - 1 Then
                ' The configuration row read here decides whether Sugerido must equal Requerido
                ' (Count-4); a mismatch is answered by copying Requerido back into the cell.
                If CBool(IClsDevuelveDts.DevuelveValor("valor", "tblconfiguraciontk", "WHERE ident=47 and ctipodoc=102", "I")) Then

                    If DgvValores.Item(DgvValores.Columns.Count - 4, e.RowIndex).Value <> DgvValores.Item(e.ColumnIndex, e.RowIndex).Value Then
                        MsgBox("La cantidad sugerida debe ser igual a la cantidad requerida")
                        DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(DgvValores.Item(DgvValores.Columns.Count - 4, e.RowIndex).Value, OdbConnection.iDecimalesUnidades)
                    Else
                        ' The system's mandatory-stock parameter enables a second check: Sugerido
                        ' above Existencias (Count-2) resets the cell to 0. The check runs only
                        ' while column 3, Existencias, is visible.
                        Dim lsCb As Boolean = IClsDevuelveDts.DevuelveValor(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "CBANOBLI01", "CBANOBLIGATORIOEXISTENCIA"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10000", "admParametros"), "", "I")
                        If lsCb = True Then
                            If DgvValores.Columns(3).Visible = True Then
                                If DgvValores.Item(DgvValores.Columns.Count - 2, e.RowIndex).Value < DgvValores.Item(e.ColumnIndex, e.RowIndex).Value Then
                                    MsgBox("No hay suficientes existencias para realizar esta operación")
                                    DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(0, OdbConnection.iDecimalesUnidades)
                                Else
                                    DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(DgvValores.Item(e.ColumnIndex, e.RowIndex).Value, 2)
                                End If
                            End If

                        End If
                    End If

                Else
                    ' The same stock check as above without the equality rule, comparing as Double
                    ' and skipped when the column before the last is hidden.
                    Dim lsCb As Boolean = IClsDevuelveDts.DevuelveValor(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "CBANOBLI01", "CBANOBLIGATORIOEXISTENCIA"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10000", "admParametros"), "", "I")

                    If lsCb = True Then
                        If DgvValores.Columns(DgvValores.Columns.Count - 2).Visible = True Then
                            If CDbl(DgvValores.Item(DgvValores.Columns.Count - 2, e.RowIndex).Value) < CDbl(DgvValores.Item(e.ColumnIndex, e.RowIndex).Value) Then
                                MsgBox("No hay suficientes existencias para realizar esta operación")
                                DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(0, OdbConnection.iDecimalesUnidades)
                            Else
                                DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(DgvValores.Item(e.ColumnIndex, e.RowIndex).Value, OdbConnection.iDecimalesUnidades)
                            End If
                        End If
                    End If
                End If
            Else
                DgvValores.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(DgvValores.Item(e.ColumnIndex, e.RowIndex).Value, OdbConnection.iDecimalesUnidades)
            End If
        Else
            ' Outside mode 1 the total of row 0 is recomputed from columns 1 to the one before the
            ' last, skipping empty cells, whatever row was edited; 2, 3 and an empty cell give 5.
            Dim sumaTotal As Double = 0
            For col As Integer = 1 To DgvValores.Columns.Count - 2
                If DgvValores.Item(col, 0).Value <> "" Then
                    sumaTotal += CDbl(DgvValores.Item(col, 0).Value)
                End If
                DgvValores.Item(DgvValores.Columns.Count - 1, 0).Value = FormatNumber(sumaTotal, OdbConnection.iDecimalesUnidades)
            Next
        End If


    End Sub

    ''' <summary>
    ''' The grid reuses its editing control, so removing before adding keeps Valid attached once and
    ''' prevents each keypress from being counted twice.
    ''' </summary>
    Private Sub DgvValores_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DgvValores.EditingControlShowing
        'remove an existing handler, if you previously added one
        RemoveHandler e.Control.KeyPress, AddressOf Valid
        AddHandler e.Control.KeyPress, AddressOf Valid
        ' Each cell's typing is tracked from empty.
        textGrid = ""

    End Sub

    Private Sub DgvValores_Scroll(sender As Object, e As ScrollEventArgs) Handles DgvValores.Scroll

        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        Try
            ' Accept button. It turns each labelled row into entries of lstCaracteristicas, checks
            ' the total against dCantReq and returns the total through GCodigo.
            Dim total As Double

            total = 0

            For I As Integer = 0 To DgvValores.RowCount - 1
                Dim cadena As String = Nothing
                ' Rows with an empty column 0 are skipped, including the trailing empty row.
                If DgvValores.Item(0, I).Value <> "" Then
                    For J As Integer = 0 To DgvValores.ColumnCount - 1
                        Dim caracteristica As String = DgvValores.Item(J, I).Value
                        If caracteristica <> "" Then
                            ' In mode 1 the Existencias and Origen columns are passed over. Column
                            ' 0 is the first non-empty cell, so a single entry
                            ' "code,value,Sugerido" is built, or with quantity 0 when Sugerido is
                            ' empty or 0.
                            If banderaG = 1 Then
                                If J = DgvValores.Columns.Count - 2 Or J = DgvValores.Columns.Count - 3 Then
                                    cadena = If(cadena, "")
                                Else
                                    If DgvValores.Item(DgvValores.Columns.Count - 1, I).Value <> "" And DgvValores.Item(DgvValores.Columns.Count - 1, I).Value <> 0 And DgvValores.Item(DgvValores.Columns.Count - 1, I).Value <> Nothing Then
                                        cadena &= DgvValores.Item(J, I).Value & ","
                                        ' Worked case: product P1, value S and Sugerido 4 give
                                        ' "P1,S,4", and 4 is added to the total.
                                        cadena = sCodProd & "," & cadena & DgvValores.Item(DgvValores.Columns.Count - 1, I).Value
                                        total += CDbl(DgvValores.Item(DgvValores.Columns.Count - 1, I).Value)
                                        Exit For
                                    Else
                                        cadena &= DgvValores.Item(J, I).Value & ","
                                        cadena = sCodProd & "," & cadena & "0"
                                        Exit For
                                    End If

                                End If

                            Else
                                If DgvValores.Item(J, I).Value <> "" Then
                                    If J > 0 Then
                                        If J < DgvValores.Columns.Count - 1 Then
                                            cadena &= DgvValores.Columns.Item(J).HeaderText & ","
                                            ' Outside mode 1 each filled value column gives one
                                            ' entry "code,header,value": "S," then "P1,S,2," and,
                                            ' after the trailing comma is cut, "P1,S,2".
                                            cadena = sCodProd & "," & cadena & DgvValores.Item(J, I).Value & ","
                                            cadena = cadena.Substring(0, cadena.Length - 1)
                                            ' An entry already in the list unchanged is left as it
                                            ' is; otherwise older entries with the same code and
                                            ' value (everything before the last comma) are removed
                                            ' before the new one is added.
                                            If buscaCaracteristica(cadena) = False Then

                                                ' The removal runs only when lblElimina is hidden,
                                                ' here and in the matching step after the loop.
                                                If lblElimina.Visible = False Then
                                                    Dim dato As String = cadena.Substring(0, cadena.LastIndexOf(","))
                                                    OdbConnection.lstCaracteristicas.RemoveAll(Function(lstProd As String) lstProd.Substring(0, lstProd.LastIndexOf(",")) = cadena.Substring(0, cadena.LastIndexOf(",")))
                                                End If
                                                OdbConnection.lstCaracteristicas.Add(cadena)
                                            End If
                                        End If
                                    End If

                                End If
                                cadena = ""
                            End If

                            ' The last column's value is added to the total outside mode 1 as
                            ' well, but that sum is replaced after the loop.
                            If J = DgvValores.Columns.Count - 1 Then
                                total += CDbl(DgvValores.Item(J, I).Value)
                            End If
                        End If
                    Next
                    If banderaG = 1 Then
                        If cadena <> "" Then
                            ' Mode 1 writes the row's entry after the column loop, replacing older
                            ' entries with the same code and value. An entry whose quantity is "0"
                            ' is not added, so clearing Sugerido removes the value from the list.
                            If buscaCaracteristica(cadena) = False Then

                                If lblElimina.Visible = False Then
                                    Dim dato As String = cadena.Substring(0, cadena.LastIndexOf(","))
                                    OdbConnection.lstCaracteristicas.RemoveAll(Function(lstProd As String) lstProd.Substring(0, lstProd.LastIndexOf(",")) = cadena.Substring(0, cadena.LastIndexOf(",")))
                                End If

                                Dim separador() As String = cadena.Split(",")
                                If separador(2) <> "0" Then
                                    OdbConnection.lstCaracteristicas.Add(cadena)
                                End If
                            End If
                        End If
                    End If
                    cadena = ""
                End If
            Next
            If banderaG <> 1 Then
                ' Outside mode 1, the total comes from row 0, the last column. This replaces
                ' whatever the loop added up.
                total = DgvValores.Item(DgvValores.Columns.Count - 1, 0).Value
            End If

            If dCantReq > 0 Then
                ' This reads as (dCantReq = total) = False, an exact Double comparison: required
                ' 10 against a total of 9.5 shows the message.
                If dCantReq = total = False Then
                    MsgBox("La suma total en la cantidad de características es diferente a lo requerido en la lista de materiales")
                    ' Every entry of this product (its code before the first comma) is removed, and
                    ' the dialog stays open.
                    OdbConnection.lstCaracteristicas.RemoveAll(Function(lstProd As String) lstProd.StartsWith(sCodProd & ","))
                    Exit Sub
                End If
            End If

            DgvValores.Rows.Clear()
            ' Rows are cleared before closing, and the total is handed over in the shared GCodigo.
            FrmGen002_Busquedas.GCodigo = total
            cerrar()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match against whole entries in the shared list; the 0 and 1 assigned
    ''' to a Boolean give False and True.
    ''' </summary>
    Function buscaCaracteristica(ByVal sValorCarc As String) As Boolean
        Dim enunc As Boolean = 0
        For i As Integer = 0 To OdbConnection.lstCaracteristicas.Count - 1
            If OdbConnection.lstCaracteristicas.Item(i) = sValorCarc Then
                enunc = 1
                Exit For
            End If
        Next
        Return enunc
    End Function

    Private Sub CmbAlmacen_SelectedValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub DgvValores_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvValores.CellClick
        Try
            If e.ColumnIndex <= DgvValores.Columns.Count Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#Region "BOTON GRID"
    Private Sub btnGrid_Click(sender As Object, e As EventArgs) Handles btnGrid.Click
        ' Looks up the characteristic parent id by the header text of the current column and
        ' passes it to desplegarVentana.
        Dim stValorCaract As String = IClsDevuelveDts.DevuelveValor(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "cidpadre01", "CIDPADRECARACTERISTICA"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "mgw10021", "admCaracteristicas"), IIf(OdbConnection.sTipoSistema = "AdminPAQ", "where cnombrec01='", "where CNOMBRECARACTERISTICA='") & sqlTexto(DgvValores.Columns(DgvValores.CurrentCell.ColumnIndex).HeaderText) & "'", "S")
        desplegarVentana(stValorCaract)
    End Sub
#End Region

    Private Sub ponerboton()

    End Sub

    Private Sub DgvValores_KeyUp(sender As Object, e As KeyEventArgs) Handles DgvValores.KeyUp

    End Sub

#Region "Metodo con VENTANA BUSQUEDAS GENERAL"
    Sub desplegarVentana(ByRef valorCarac As String)

    End Sub

    ''Llama a la ventana de busquedas generales y regresa la descripcion seleccionada
    Public Function catalogoF3(ByRef cmp1 As String, ByRef cmp2 As String, ByRef cmp3 As String, ByRef tbl As String, _
                               ByRef cond As String, ByRef f As System.Windows.Forms.Form) As String

        ' The popup is placed relative to the screen position of point r inside the grid.
        Dim buscaPos As New Point
        buscaPos.X = r.X
        buscaPos.Y = r.Y

        buscaPos = DgvValores.PointToScreen(buscaPos)
        Dim regresa As String = ""

        f.StartPosition = FormStartPosition.Manual
        ' For FrmGen002_Busquedas, the field names, table and condition are passed through
        ' OdbConnection globals. This overwrites GCampo1, which Load reads as the product code.
        If f.Name = "FrmGen002_Busquedas" Then

            'se enviará el nombre de los campos ,tabla, tipo busquedad
            'los valores reales se recuperaran en la ventana general
            OdbConnection.GCampo1 = cmp1
            OdbConnection.GCampo2 = cmp2
            OdbConnection.GCampo3 = cmp3
            OdbConnection.Gtabla = tbl
            OdbConnection.GCondicion = cond

            f.Left = buscaPos.X
            ' Below Y 408 the window opens 400 pixels lower; otherwise it opens 25 pixels lower
            ' (125 - 100).
            If buscaPos.Y > 408 Then
                f.Top = buscaPos.Y + 125 - 100
            Else
                f.Top = buscaPos.Y + 400
            End If

        Else
            f.Left = buscaPos.X + 50
            f.Top = buscaPos.Y + 15

        End If


        ' Modal call; btnGrid is hidden only after the window closes.
        f.ShowDialog()
        btnGrid.Visible = False
        ' GDescripcion is read from FrmGen002_Busquedas whichever form f was shown.
        regresa = FrmGen002_Busquedas.GDescripcion

        Return regresa

    End Function
#End Region

    Private Sub Valid(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try
            Dim isTextBoxNumeric As Char = e.KeyChar
            Dim numUnid As Integer = 12
            Dim iTamano As Integer = OdbConnection.iDecimalesUnidades

            ' Only digits, backspace and a point pass; any other key is swallowed through
            ' e.Handled.
            If Char.IsDigit(isTextBoxNumeric) Or isTextBoxNumeric = ControlChars.Back Or isTextBoxNumeric = "." Then
                If isTextBoxNumeric <> ControlChars.Back Then

                    If textGrid.Contains(".") Then 'si ya hay un punto valida los decimales
                        Dim partes As Array = textGrid.Split(".")
                        Dim largoDec As Integer = partes(1).ToString.Length
                        ' The integer part may reach 12 digits and the decimals may reach
                        ' iDecimalesUnidades. With 2 decimals, a digit is accepted while the text is
                        ' at most 14 characters long and has fewer than 2 decimals; a second point is not.
                        If isTextBoxNumeric <> "." And partes(1).ToString.Length < iTamano And textGrid.Length <= numUnid + iTamano + 1 - 1 Then
                            textGrid += isTextBoxNumeric
                            e.Handled = False
                        Else
                            e.Handled = True
                        End If
                    Else  'aun no tiene punto
                        ' Without a point, a digit or the first point is accepted while the text
                        ' is at most 12 + iDecimalesUnidades characters long.
                        If textGrid.Length <= numUnid + iTamano + 1 - 1 Then
                            textGrid += isTextBoxNumeric
                            e.Handled = False
                        Else
                            e.Handled = True
                        End If

                    End If

                Else 'retroceso borra el ultimo caracter

                    ' Backspace drops the last tracked character and is always passed on to the
                    ' control.
                    If textGrid.Length > 0 Then
                        textGrid = textGrid.Substring(0, textGrid.Length - 1)
                    End If

                End If

            Else 'si es otro digito

                e.Handled = True

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Disposes the form when its window handle is destroyed, unless disposal is already under way;
    ''' a form shown with ShowDialog is not disposed by closing it.
    ''' </summary>
    Private Sub Frmvts09_HandleDestroyed(sender As Object, e As EventArgs) Handles MyBase.HandleDestroyed
        If Not Disposing Then Me.Dispose()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal: KID'S becomes
    ''' KID''S.
    ''' </summary>
    Private Function sqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Parses with invariant culture and Float style and throws FormatException on Nothing or text
    ''' that does not parse, so only a number reaches the SQL text. " 7 " becomes "7" and "1e3"
    ''' becomes "1000", while "1,000" is rejected.
    ''' </summary>
    Private Function sqlNumero(ByVal valor As String) As String
        Dim numero As Decimal
        If valor Is Nothing OrElse Not Decimal.TryParse(valor.Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New FormatException("Valor numérico no válido")
        End If
        Return numero.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Normalizes each comma-separated piece with sqlNumero: "101, 102" gives "101,102", and an
    ''' empty piece throws.
    ''' </summary>
    Private Function sqlListaNumeros(ByVal valores As String) As String
        Dim partes() As String = valores.Split(","c)
        For i As Integer = 0 To partes.Length - 1
            partes(i) = sqlNumero(partes(i))
        Next
        Return String.Join(",", partes)
    End Function

End Class
