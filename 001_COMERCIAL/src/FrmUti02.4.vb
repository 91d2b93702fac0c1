' Copies a company's tables, read through OleDb from a chosen folder, into the current database,
' one INSERT statement per source row. The Analizar button first drops from the import any marked
' table whose .dbf file is missing from that folder. It then walks the table list `sTablas`, where
' column 0 is the table name and column 1 is the start of its INSERT statement. For each table it
' loads every row into memory and completes the INSERT from chosen source columns. Each statement
' is run through `iClsManttoTablas.operacion`, while two progress bars track tables and rows.
Imports System.Data.OleDb

Partial Public Class FrmUti02
    Inherits Form

    ''' <summary>
    ''' Runs the whole import on the UI thread. The shared `i` is declared outside the Try so that
    ''' the Catch can report which table was being processed when the error happened.
    ''' </summary>
    Private Sub tstAnalizar_Click(sender As Object, e As EventArgs) Handles tstAnalizar.Click
        Dim i As Integer
        ' Runs before the path check and before the Try, so `bOpcChk` already has missing files
        ' switched off when the loop reads it; it returns at once when no folder is chosen.
        LEER_ARCHIVOS_FALTANTES_EN_LISTA_ACTIVOS()
        Try
            Dim sRuta As String
            ' An empty path skips the import and only shows the notice in the Else branch.
            If txtRuta.Text <> String.Empty Then
                sRuta = txtRuta.Text
                ' Both bars run on a 0–100 scale, and the loop writes percentages into them rather
                ' than row or table counts.
                pgbProceso.Maximum = 100
                pgbProceso.Minimum = 0

                Dim sSql As String
                ' Treats `sTablas` as two columns per row, so half its length is the number of
                ' tables. The `/` yields a Double, which is rounded back to Integer on assignment.
                Dim Matriz_Aux As Integer = sTablas.Length / 2

                ' For this system type, `tblconceptostk` and `tblconfiguraciontk` are emptied
                ' before their rows are inserted again below. No other table is cleared here.
                If OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
                    iClsManttoTablas.operacion("DELETE FROM tblconceptostk")
                    iClsManttoTablas.operacion("DELETE FROM tblconfiguraciontk")
                End If

                ' Drops a trailing backslash so the parent-folder cut for tbl00001tk and the OleDb
                ' path both work on a folder name with no separator at the end, e.g.
                ' `C:\Emp\Empresa1\` becomes `C:\Emp\Empresa1`.
                If CStr(sRuta.Last) = "\" Then
                    sRuta = sRuta.Substring(0, sRuta.Length - 1)
                End If
                ' One pass per table in list order; the source is read even when the table is not
                ' marked for import.
                For i = 0 To Matriz_Aux - 1
                    ' Column 0 holds the table name, the same for the source file and the target
                    ' table. tbl00001tk is read from the parent folder; every other table from the
                    ' chosen folder.
                    If sTablas(i, 0) = "tbl00001tk" Then
                        ' Cuts the path at its last backslash. For `C:\Emp\Empresa1` the
                        ' zero-based index is 6, and `Mid(s, 1, 6)` gives `C:\Emp`, with no
                        ' trailing separator. Because `sRuta` is overwritten, any later table
                        ' takes the Else branch, which rebuilds the path from `txtRuta.Text`.
                        sRuta = Mid(sRuta, 1, sRuta.LastIndexOf("\"))
                        sSql = "Select * from " + sTablas(i, 0)
                        ODBConnectionAdm = OdbConnection.CreaConnection(sRuta, "AdminPAQ")
                    Else
                        ' Re-reads the folder from the text box on every pass, because an earlier
                        ' tbl00001tk pass may have left `sRuta` pointing at the parent folder.
                        sRuta = txtRuta.Text
                        If CStr(sRuta.Last) = "\" Then
                            sRuta = sRuta.Substring(0, sRuta.Length - 1)
                        End If
                        sSql = "Select * from " + sTablas(i, 0)
                        ODBConnectionAdm = OdbConnection.CreaConnection(sRuta, "AdminPAQ")
                    End If
                    ' The connection is held open only for the Fill. The whole source table is
                    ' then in `dtTablas`, and the inserts below run without it.
                    ODBConnectionAdm.Open()
                    Dim dtTablas As New DataTable
                    Dim dataTablas As New OleDbDataAdapter(sSql, ODBConnectionAdm)
                    dataTablas.Fill(dtTablas)
                    ODBConnectionAdm.Close()
                    pgbTablas.Maximum = 100
                    pgbTablas.Minimum = 0
                    Label1.Text = sTablas(i, 0)
                    ' Only tables left with a positive `bOpcChk` get rows written; unmarked
                    ' tables, or those whose file was missing, only advance the table bar.
                    If bOpcChk(i) > 0 Then ' verifica si se va insertar la tabla al vector bOpcChk
                        Dim con_sql As String
                        Dim Indice As Integer
                        ' Each row starts again from the INSERT prefix in column 1. The values
                        ' appended below must follow that prefix's column list, which is why
                        ' source columns are taken out of order.
                        For Indice = 0 To dtTablas.Rows.Count - 1
                            'declara un select na contra la tabla a insertar
                            con_sql = sTablas(i, 1)
                            Dim NombreTabla = sTablas(i, 0)


                            ' Any table with no Case here, tbl00001tk among them, is read and
                            ' counted, but no row of it is written.
                            Select Case NombreTabla
                                Case "procesos"
                                    ' Text values pass through `SqlTexto` inside single quotes,
                                    ' while numeric columns are appended bare through their
                                    ' ToString. The first string piece and the tail after Concat
                                    ' together close the VALUES list with `)`.
                                    Dim sql_insert_procesos As String() = {con_sql, dtTablas.Rows(Indice).Item(1).ToString().Trim(), ",'", SqlTexto(dtTablas.Rows(Indice).Item(0).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(2).ToString().Trim()), "',"}
                                    con_sql = String.Concat(sql_insert_procesos) & dtTablas.Rows(Indice).Item(13) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(1).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(2) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(4) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(5).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(6) & ")"
                                    ' Wrapping the insert in `SET IDENTITY_INSERT … ON/OFF` in the
                                    ' same batch lets the source key be written into the target's
                                    ' identity column. The tables wrapped this way keep their
                                    ' original ids.
                                    iClsManttoTablas.operacion("set identity_insert procesos on " & con_sql & " set identity_insert procesos off")
                                Case "moldes"
                                    Dim sql_insert_moldes As String() = {con_sql, "", dtTablas.Rows(Indice).Item(0).ToString().Trim(), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "',"}
                                    con_sql = String.Concat(sql_insert_moldes) & dtTablas.Rows(Indice).Item(1) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(8).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(9) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(10).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(11) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(16).ToString().Trim()) & "'," & dtTablas.Rows(Indice).Item(17) & ")"
                                    iClsManttoTablas.operacion("set identity_insert moldes on " & con_sql & " set identity_insert moldes off")
                                Case "maquinas"
                                    Dim sql_insert_maquinas As String() = {con_sql, "'", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(4).ToString().Trim()), "',"}
                                    con_sql = String.Concat(sql_insert_maquinas) & dtTablas.Rows(Indice).Item(0) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(1).ToString()) & "','" & SqlTexto(dtTablas.Rows(Indice).Item(2).ToString()) & "'," & dtTablas.Rows(Indice).Item(5) & "," & dtTablas.Rows(Indice).Item(6) & ")"
                                    ' Sent without the identity switch, unlike `procesos` and
                                    ' `moldes`, so the target assigns its own value to any
                                    ' identity column this table has.
                                    iClsManttoTablas.operacion(con_sql)
                                Case "tblturnos"
                                    Dim sql_insert_turnos As String() = {con_sql, "", dtTablas.Rows(Indice).Item(1).ToString().Trim(), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2).ToString().Trim()), "',"}
                                    con_sql = String.Concat(sql_insert_turnos) & dtTablas.Rows(Indice).Item(0) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(3).ToString()) & "','" & SqlTexto(dtTablas.Rows(Indice).Item(4).ToString()) & "','" & SqlTexto(dtTablas.Rows(Indice).Item(9)) & "'," & dtTablas.Rows(Indice).Item(11) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(13).ToString()) & "','" & SqlTexto(dtTablas.Rows(Indice).Item(14)) & "','" & SqlTexto(dtTablas.Rows(Indice).Item(15)) & "'," & dtTablas.Rows(Indice).Item(16) & "," & dtTablas.Rows(Indice).Item(17) & "," & dtTablas.Rows(Indice).Item(18) & "," & dtTablas.Rows(Indice).Item(19) & "," & dtTablas.Rows(Indice).Item(21) & "," & dtTablas.Rows(Indice).Item(22) & ")"
                                    iClsManttoTablas.operacion("set identity_insert tblturnos on " & con_sql & " set identity_insert tblturnos off")
                                Case "grupos"
                                    ' Columns 3, 4 and 5 go in unquoted as numbers and columns 6
                                    ' and 8 as quoted text. Source columns not named here are not
                                    ' carried over.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(3), ",", dtTablas.Rows(Indice).Item(4), ",", dtTablas.Rows(Indice).Item(5), ",'", SqlTexto(dtTablas.Rows(Indice).Item(6).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(8).ToString().Trim()), "')")
                                    iClsManttoTablas.operacion("set identity_insert grupos on " & con_sql & " set identity_insert grupos off")
                                Case "cat_sustitutos"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ", ", dtTablas.Rows(Indice).Item(1), ", ", dtTablas.Rows(Indice).Item(2), ", ", dtTablas.Rows(Indice).Item(3), ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "UNIDAD_CONVERSION"
                                    ' Columns 1 and 7 are the text values, and the eight others
                                    ' are appended as numbers in their source order.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ", '", SqlTexto(dtTablas.Rows(Indice).Item(1)), "', ", dtTablas.Rows(Indice).Item(2), ", ", dtTablas.Rows(Indice).Item(3), ", ", dtTablas.Rows(Indice).Item(4), ", ", dtTablas.Rows(Indice).Item(5), ", ", dtTablas.Rows(Indice).Item(6), ", '", SqlTexto(dtTablas.Rows(Indice).Item(7)), "', ", dtTablas.Rows(Indice).Item(8), ", ", dtTablas.Rows(Indice).Item(9), ")")
                                    iClsManttoTablas.operacion("set identity_insert UNIDAD_CONVERSION on " & con_sql & " set identity_insert UNIDAD_CONVERSION off")
                                Case "tbloperarios"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(14), ",'", SqlTexto(dtTablas.Rows(Indice).Item(15)), "','", SqlTexto(dtTablas.Rows(Indice).Item(16)), "','", SqlTexto(dtTablas.Rows(Indice).Item(1)), "','",
                                      SqlTexto(dtTablas.Rows(Indice).Item(6)), "'",
                                      ",", dtTablas.Rows(Indice).Item(9), ",'", SqlTexto(dtTablas.Rows(Indice).Item(11)), "',", dtTablas.Rows(Indice).Item(12), ",", dtTablas.Rows(Indice).Item(13), ",'", SqlTexto(dtTablas.Rows(Indice).Item(17)), "',", dtTablas.Rows(Indice).Item(18), ",", dtTablas.Rows(Indice).Item(19), ",", dtTablas.Rows(Indice).Item(20), ")")
                                    iClsManttoTablas.operacion("set identity_insert tbloperarios on " & con_sql & " set identity_insert tbloperarios off")
                                Case "tblactividades"
                                    Dim sql_insert_tblactividades As String() = {con_sql, "'", SqlTexto(dtTablas.Rows(Indice).Item(1).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(5).ToString().Trim()), "',"}
                                    con_sql = String.Concat(sql_insert_tblactividades) & dtTablas.Rows(Indice).Item(0) & ",'" & SqlTexto(dtTablas.Rows(Indice).Item(2)) & "'," & dtTablas.Rows(Indice).Item(3) & "," & dtTablas.Rows(Indice).Item(4) & ")"
                                    iClsManttoTablas.operacion("set identity_insert tblactividades on " & con_sql & " set identity_insert tblactividades off")
                                Case "tblasignacion"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",", dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(4), ",", dtTablas.Rows(Indice).Item(5), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblasignacion on " & con_sql & " set identity_insert tblasignacion off")
                                Case "dias_no_laborales"
                                    ' The cell is turned into text and converted back to a Date,
                                    ' so it must be readable as a date under the current culture.
                                    ' It is then written as eight digits, year-month-day with no
                                    ' separators, a form SQL Server reads independently of its
                                    ' language setting.
                                    Dim fecha_dn As Date = dtTablas.Rows(Indice).Item(0).ToString.Trim()
                                    con_sql = String.Concat(con_sql, "'", fecha_dn.ToString("yyyyMMdd"), "', ", dtTablas.Rows(Indice).Item(2), ",'", SqlTexto(dtTablas.Rows(Indice).Item(1).ToString().Trim()), "','", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "',", dtTablas.Rows(Indice).Item(4), ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "LISTA_v2"
                                    Dim compra As Byte
                                    ' Boolean cells are mapped to 1/0 before concatenation,
                                    ' because appending the Boolean itself would put the word True
                                    ' or False into the SQL. The same pattern recurs for the other
                                    ' flag columns below.
                                    If dtTablas.Rows(Indice).Item(1) = True Then
                                        compra = 1
                                    Else
                                        compra = 0
                                    End If

                                    Dim manufactura As Byte
                                    If dtTablas.Rows(Indice).Item(5) = True Then
                                        manufactura = 1
                                    Else
                                        manufactura = 0
                                    End If

                                    Dim servicio As Byte
                                    If dtTablas.Rows(Indice).Item(7) = True Then
                                        servicio = 1
                                    Else
                                        servicio = 0
                                    End If

                                    Dim Inventario As Byte
                                    If dtTablas.Rows(Indice).Item(11) = True Then
                                        Inventario = 1
                                    Else
                                        Inventario = 0
                                    End If

                                    Dim Fecha_Creacion As Date = dtTablas.Rows(Indice).Item(16).ToString.Trim()
                                    ' Column 14 is trimmed and written unquoted as a number, and
                                    ' the creation date carries its time as `yyyyMMdd HH:mm:ss`. A
                                    ' literal NULL fills the seventh value, between the quoted
                                    ' column-4 text and the manufacturing flag.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(14).ToString.Trim(), ",", dtTablas.Rows(Indice).Item(13), ",'", Fecha_Creacion.ToString("yyyyMMdd HH:mm:ss"), "','", SqlTexto(dtTablas.Rows(Indice).Item(15).ToString.Trim()), "',", compra, ",'", SqlTexto(dtTablas.Rows(Indice).Item(4).ToString.Trim()), "',NULL,", manufactura, ",", servicio, ",", Inventario, ",", dtTablas.Rows(Indice).Item(19), ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "cat_unidades"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",'", SqlTexto(dtTablas.Rows(Indice).Item(1)), "','", SqlTexto(dtTablas.Rows(Indice).Item(3)), "',", dtTablas.Rows(Indice).Item(4), ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "Estruc_Producto"
                                    Dim activo_Estruc_Producto As Byte
                                    If dtTablas.Rows(Indice).Item(6) = True Then
                                        activo_Estruc_Producto = 1
                                    Else
                                        activo_Estruc_Producto = 0
                                    End If
                                    Dim parcial_Estruc_Producto As Byte
                                    If dtTablas.Rows(Indice).Item(7) = True Then
                                        parcial_Estruc_Producto = 1
                                    Else
                                        parcial_Estruc_Producto = 0
                                    End If
                                    ' Column 5 leads, then the partial flag, and the active flag
                                    ' goes last, so the order differs from the order in which the
                                    ' two flags were computed above.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(5), ",", parcial_Estruc_Producto, ",'", SqlTexto(dtTablas.Rows(Indice).Item(12)), "',", dtTablas.Rows(Indice).Item(18), ",'", SqlTexto(dtTablas.Rows(Indice).Item(11)), "',", dtTablas.Rows(Indice).Item(13), ",", activo_Estruc_Producto, ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "tblcostosetks"
                                    Dim fecha_costoset As Date = dtTablas.Rows(Indice).Item(10).ToString.Trim()
                                    ' The date comes from column 10, but it is written second,
                                    ' after column 2 and before columns 9, 3 and 1.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(2), ",'", fecha_costoset.ToString("yyyyMMdd HH:mm:ss"), "',", dtTablas.Rows(Indice).Item(9), ",", dtTablas.Rows(Indice).Item(3), ",", dtTablas.Rows(Indice).Item(1), ",'", SqlTexto(dtTablas.Rows(Indice).Item(4)), "',", dtTablas.Rows(Indice).Item(6), ",", dtTablas.Rows(Indice).Item(7), ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "moldes_maquina"
                                    Dim activo_moldes_maquina As Byte
                                    If dtTablas.Rows(Indice).Item(3) = True Then
                                        activo_moldes_maquina = 1
                                    Else
                                        activo_moldes_maquina = 0
                                    End If
                                    ' Only columns 1 and 2 and the active flag are written. Column
                                    ' 0 is left out even though the identity switch is turned on
                                    ' for this table.
                                    con_sql = String.Concat(con_sql, "", dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(2), ",", activo_moldes_maquina, ")")
                                    iClsManttoTablas.operacion("set identity_insert moldes_maquina on " & con_sql & " set identity_insert moldes_maquina off")
                                Case "sustitucionmulti"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(2), ",'", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "')")
                                    iClsManttoTablas.operacion("set identity_insert sustitucionmulti on " & con_sql & " set identity_insert sustitucionmulti off")
                                Case "subproducto"
                                    Dim compra_subproducto As Byte
                                    If dtTablas.Rows(Indice).Item(4) = True Then
                                        compra_subproducto = 1
                                    Else
                                        compra_subproducto = 0
                                    End If

                                    Dim manufactura_subproducto As Byte
                                    If dtTablas.Rows(Indice).Item(5) = True Then
                                        manufactura_subproducto = 1
                                    Else
                                        manufactura_subproducto = 0
                                    End If
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(2), ",'", SqlTexto(dtTablas.Rows(Indice).Item(3).ToString().Trim()), "',", compra_subproducto, ",", manufactura_subproducto, ")")
                                    iClsManttoTablas.operacion("set identity_insert subproducto on " & con_sql & " set identity_insert subproducto off")
                                Case "tblConceptos_Improductivos"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2)), "','", SqlTexto(dtTablas.Rows(Indice).Item(3)), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblConceptos_Improductivos on " & con_sql & " set identity_insert tblConceptos_Improductivos off")
                                Case "tblDepartamentos"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2)), "','", SqlTexto(dtTablas.Rows(Indice).Item(3)), "','", SqlTexto(dtTablas.Rows(Indice).Item(4)), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblDepartamentos on " & con_sql & " set identity_insert tblDepartamentos off")
                                Case "tblfactorServ"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(2), ",", dtTablas.Rows(Indice).Item(4), ")")
                                    iClsManttoTablas.operacion("set identity_insert tblfactorServ on " & con_sql & " set identity_insert tblfactorServ off")
                                Case "tblFormulas"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2)), "','", SqlTexto(dtTablas.Rows(Indice).Item(3)), "',", dtTablas.Rows(Indice).Item(4), ",'", SqlTexto(dtTablas.Rows(Indice).Item(5)), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblFormulas on " & con_sql & " set identity_insert tblFormulas off")
                                Case "tblgextras"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",'", SqlTexto(dtTablas.Rows(Indice).Item(1)), "','", SqlTexto(dtTablas.Rows(Indice).Item(2)), "','", SqlTexto(dtTablas.Rows(Indice).Item(3)), "','", SqlTexto(dtTablas.Rows(Indice).Item(4)), "','", SqlTexto(dtTablas.Rows(Indice).Item(5)), "','", SqlTexto(dtTablas.Rows(Indice).Item(6)), "','", SqlTexto(dtTablas.Rows(Indice).Item(7)), "','", SqlTexto(dtTablas.Rows(Indice).Item(8)), "','", SqlTexto(dtTablas.Rows(Indice).Item(9)), "',", dtTablas.Rows(Indice).Item(10), ",", dtTablas.Rows(Indice).Item(11), ",", dtTablas.Rows(Indice).Item(12), ",'", SqlTexto(dtTablas.Rows(Indice).Item(13)), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblgextras on " & con_sql & " set identity_insert tblgextras off")
                                Case "tblEtiqueta"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(2), ",'", SqlTexto(dtTablas.Rows(Indice).Item(0)), "'," & dtTablas.Rows(Indice).Item(1) & ")")
                                    iClsManttoTablas.operacion("set identity_insert tblEtiqueta on " & con_sql & " set identity_insert tblEtiqueta off")
                                Case "tblcalendario"
                                    Dim activo_cal As Byte
                                    If dtTablas.Rows(Indice).Item(5) = True Then
                                        activo_cal = 1
                                    Else
                                        activo_cal = 0
                                    End If
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(3), ",", dtTablas.Rows(Indice).Item(4), ",", activo_cal, ",'", SqlTexto(dtTablas.Rows(Indice).Item(1)), "','", SqlTexto(dtTablas.Rows(Indice).Item(2)), "','", SqlTexto(dtTablas.Rows(Indice).Item(6)), "','", SqlTexto(dtTablas.Rows(Indice).Item(7)), "',", dtTablas.Rows(Indice).Item(8), ",'", SqlTexto(dtTablas.Rows(Indice).Item(9)), "',", dtTablas.Rows(Indice).Item(10), ")")
                                    iClsManttoTablas.operacion("set identity_insert tblcalendario on " & con_sql & " set identity_insert tblcalendario off")
                                Case "tblaccesostks"
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",'", SqlTexto(dtTablas.Rows(Indice).Item(2)), "',", dtTablas.Rows(Indice).Item(3), ",'", SqlTexto(dtTablas.Rows(Indice).Item(4)), "','", SqlTexto(dtTablas.Rows(Indice).Item(5)), "')")
                                    iClsManttoTablas.operacion("set identity_insert tblaccesostks on " & con_sql & " set identity_insert tblaccesostks off")
                                Case "tksmenu"
                                    Dim activo_tksmenu As Byte
                                    If dtTablas.Rows(Indice).Item(4) = True Then
                                        activo_tksmenu = 1
                                    Else
                                        activo_tksmenu = 0
                                    End If
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(1), ",", dtTablas.Rows(Indice).Item(2), ",", activo_tksmenu, ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "tblconfiguraciontk"
                                    Dim mostrar_usuario As Byte
                                    ' Column 9 is the only flag in this table. It is appended
                                    ' after columns 6–8 and 22–24, as the last value.
                                    If dtTablas.Rows(Indice).Item(9) = True Then
                                        mostrar_usuario = 1
                                    Else
                                        mostrar_usuario = 0
                                    End If
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(6), ",", dtTablas.Rows(Indice).Item(7), ",", dtTablas.Rows(Indice).Item(8), ",", dtTablas.Rows(Indice).Item(22), ",", dtTablas.Rows(Indice).Item(23), ",", dtTablas.Rows(Indice).Item(24), ",", mostrar_usuario, ")")
                                    iClsManttoTablas.operacion(con_sql)
                                Case "tblconceptostk"
                                    Dim fecha_tblconceptostk As Date = dtTablas.Rows(Indice).Item(6).ToString.Trim()
                                    ' Because the table was emptied at the start for the matching
                                    ' system type, these rows replace its contents instead of
                                    ' adding to them.
                                    con_sql = String.Concat(con_sql, dtTablas.Rows(Indice).Item(0), ",'", fecha_tblconceptostk.ToString("yyyyMMdd HH:mm:ss"), "',", dtTablas.Rows(Indice).Item(7), ",", dtTablas.Rows(Indice).Item(8), ")")
                                    iClsManttoTablas.operacion(con_sql)
                            End Select

                            Dim nPorTabla As Integer
                            ' Row progress as a rounded percentage. With 3 rows the bar shows 33,
                            ' 67 and then 100. Rounding is to even on .5, so row 1 of 8 (12.5)
                            ' shows 12.
                            nPorTabla = (Indice + 1) * 100 / dtTablas.Rows.Count
                            ' The per-row refresh of `pgbTablas` is skipped for tables not marked
                            ' for import.
                            pgbTablas.Value = nPorTabla
                        Next
                    End If

                    Dim nPor As Integer
                    ' Table progress uses the same rounding. With 26 tables, the first pass gives
                    ' 100 / 26 ≈ 3.85, shown as 4.
                    nPor = (i + 1) * 100 / Matriz_Aux
                    pgbProceso.Value = nPor
                Next

                ' Reached only if every table was read and every statement ran without an
                ' exception; the bars and label are then reset for the next run.
                MsgBox("El proceso de importación ha concluido de forma satisfactoria...", vbApplicationModal)
                Label1.Text = ""
                pgbProceso.Value = 0
                pgbTablas.Value = 0
                ' The loop already closed the connection after each Fill. This repeated Close has
                ' no effect on an already closed OleDb connection.
                ODBConnectionAdm.Close()
                tstAnalizar.Enabled = True

            Else
                MsgBox("No ha seleccionado la empresa a importar", vbInformation)
            End If
        Catch ex As Exception
            ' Any failure ends the whole loop. Rows already inserted for earlier tables, or
            ' earlier rows of the current one, stay in place, since no transaction is opened here.
            If ODBConnectionAdm IsNot Nothing Then ODBConnectionAdm.Close()
            ' Appends the name of the table at `i`. An error raised before the loop starts reports
            ' the first table's name, because `i` is still 0.
            MessageBox.Show(ex.Message & sTablas(i, 0))
        End Try
    End Sub

    ''' <summary>
    ''' Quita de la importación las tablas marcadas cuyo archivo no está en la carpeta de la empresa.
    ''' </summary>
    Private Sub LEER_ARCHIVOS_FALTANTES_EN_LISTA_ACTIVOS()
        ' With no folder chosen nothing is checked, so `bOpcChk` keeps whatever marks it already
        ' had.
        If txtRuta.Text = "" Then Exit Sub
        ' Uses the same two-columns-per-row count as the import loop, so each index lines up with
        ' the `sTablas` row it was built for.
        For i As Integer = 0 To CInt(sTablas.Length / 2) - 1
            ' Only clears marks and never sets them. A table whose `<name>.dbf` is absent from the
            ' text-box folder is dropped, while a present file keeps its existing mark.
            If Not IO.File.Exists(IO.Path.Combine(txtRuta.Text, sTablas(i, 0) & ".dbf")) Then bOpcChk(i) = 0
        Next
    End Sub

    ' Devuelve el valor como texto para una literal de cadena SQL, duplicando las comillas simples
    Private Shared Function SqlTexto(valor As Object) As String
        ' `Convert.ToString` yields an empty string for Nothing or DBNull, and each single quote
        ' is doubled so the value stays inside its SQL literal, e.g. `it's` becomes `it''s`.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function


End Class
