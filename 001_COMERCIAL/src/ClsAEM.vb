' Manages up to eight shortcut entries kept in the tksmenu table and mirrors them onto eight
' toolbar buttons. LlenaCatalogo reads the active menu rows and caches them in valores. It then
' splits them by their edom flag between an available grid and a used grid. PasaDatoDerecha and
' PasaDatoIzquierda move the current row between the grids and update the cached flags, and
' GuardarAccesos writes the order and flags back. AgregaIconosBotones, BIconos, HabilitaBoton and
' AsiganEstado drive the buttons through the caller's bole array, and ClicButtons opens a dialog
' chosen by the clicked button's text.
Imports System.Data.OleDb
Public Class ClsAEM

    Dim consulta As New CLSdevuelveDts()
    Dim llena As New CLSLlenaControl()
    Dim ai As New ClsAsignaIconos
    ''' <summary>
    ''' Carries the tksmenu query result from LlenaCatalogo into dgv_aux.
    ''' </summary>
    Dim WithEvents bdsDatos As New BindingSource()
    Dim iClsManttoTablas As New ClsManttoTablas()
    Dim dtsEnlaza As DataSet
    Dim dgv_menu As New DataGridView
    ''' <summary>
    ''' Created by LlenaCatalogo and AgregaIconosBotones, used by ConsultaEdo for the OLE DB branch,
    ''' and closed by ConsultaEdo and cierraconex.
    ''' </summary>
    Dim ConexionOle As OleDb.OleDbConnection
    ''' <summary>
    ''' Cache of up to 1000 menu rows: column 0 idmenu, 1 nombrem, 2 edom, 3 image. Column 4 is
    ''' written by PasaDatoIzquierda and read by GuardarAccesos for rows in the available grid.
    ''' Slots past the loaded rows stay Nothing.
    ''' </summary>
    Dim valores(999, 4) As String
    ''' <summary>
    ''' One row per toolbar button (0 to 7), holding idmenu, nombrem and image. It is filled by
    ''' AgregaIconosBotones and read by ClicButtons.
    ''' </summary>
    Dim bot(7, 2) As String
    ''' <summary>
    ''' Ids read from the grids in GuardarAccesos; the cell text is converted implicitly to Integer
    ''' on assignment.
    ''' </summary>
    Dim idu, idd As Integer

    ''' <summary>
    ''' l1 and p1 are the message label and picture box handed to LlenaCatalogo; every llena.Mensaje
    ''' call here goes through them.
    ''' </summary>
    Dim l1 As Label
    Dim p1 As PictureBox
    ''' <summary>
    ''' Shared image slot passed to ai.AsignarIconos before each row insert or button update.
    ''' </summary>
    Dim image As Image
    Dim dt As DataTable
    Dim dts As DataSet
    ''' <summary>
    ''' Receives the image name from OptenerNombreImagen; it keeps its previous value when no cached
    ''' id matches.
    ''' </summary>
    Dim nombre As String
    ''' <summary>
    ''' Data path handed to OdbConnection.CreaConnection; it must be set, directly or via
    ''' PStrRutaDatos, before LlenaCatalogo or AgregaIconosBotones runs.
    ''' </summary>
    Public StrRutaDatos As String

    Public Property PStrRutaDatos() As String
        Get
            Return StrRutaDatos
        End Get
        Set(ByVal value As String)
            StrRutaDatos = value
        End Set
    End Property

    ''' <summary>
    ''' Caches every dgv_aux row in valores and then routes it by edom. Rows with "0" are inserted
    ''' at the top of dgv_dispo, so they appear in reverse order. Rows with "1" are appended to
    ''' dgv_usados at position treg, so they keep source order. Any other edom value is only cached.
    ''' Example: A(0), B(1), C(0), D(1) gives dispo C, A and usados B, D. bol ends False when at
    ''' least one row is used and True when none is.
    ''' </summary>
    Public Sub llenaListBox(dgv_aux As DataGridView, dgv_dispo As DataGridView, dgv_usados As DataGridView, ByRef bol As Boolean)
        Dim maximo As Integer = dgv_aux.RowCount
        Dim treg As Integer = 0
        ' The grid row index is also the cache row index, so more than 1000 grid rows run past the
        ' bounds of valores.
        For item As Integer = 0 To maximo - 1
            valores(item, 0) = dgv_aux(0, item).Value.ToString()
            valores(item, 1) = dgv_aux(1, item).Value.ToString()
            valores(item, 2) = dgv_aux(2, item).Value.ToString()
            valores(item, 3) = dgv_aux(3, item).Value.ToString()
            Dim rut As String = valores(item, 3).Trim()
            ai.AsignarIconos(rut, image)
            ' edom is compared as text, so "0" and "1" must match exactly after ToString.
            If valores(item, 2) = "0" Then
                dgv_dispo.Rows.Insert(0, image, valores(item, 1), valores(item, 0))
            ElseIf valores(item, 2) = "1" Then
                dgv_usados.Rows.Insert(treg, image, valores(item, 1), valores(item, 0))
                treg = treg + 1
            End If
        Next
        ' The message reports how many shortcuts are already in use, e.g. "Solo cuenta con 3
        ' accesos directos".
        If dgv_usados.RowCount > 0 Then
            Dim frg As Integer = dgv_usados.RowCount
            llena.Mensaje(l1, p1, "Solo cuenta con " & frg & " accesos directos ", 1)
            bol = False
        Else
            llena.Mensaje(l1, p1, "No cuenta accesos directos disponibles ", 2)
            bol = True
        End If
        ' Unbinds the helper grid once its rows have been copied into valores and the two visible
        ' grids.
        dgv_aux.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Writes the name (column 1) and id (column 2) of the current available row into the ByRef
    ''' arguments. This happens only when the grid has rows and a selection; otherwise the caller's
    ''' previous values are left untouched.
    ''' </summary>
    Public Sub ItemSeleccD(dgv_dispo As DataGridView, ByRef nombrea As String, ByRef idtema As String)
        If dgv_dispo.RowCount > 0 Then
            If dgv_dispo.SelectedRows.Count > 0 Then
                nombrea = dgv_dispo.Item(1, dgv_dispo.CurrentRow.Index).Value.ToString()
                idtema = dgv_dispo.Item(2, dgv_dispo.CurrentRow.Index).Value.ToString()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ItemSeleccD for the used grid, leaving nombreq and idtemq unchanged when nothing is
    ''' selected.
    ''' </summary>
    Public Sub ItemSeleccU(dgv_usados As DataGridView, ByRef nombreq As String, ByRef idtemq As String)
        If dgv_usados.RowCount > 0 Then
            If dgv_usados.SelectedRows.Count > 0 Then
                nombreq = dgv_usados.Item(1, dgv_usados.CurrentRow.Index).Value.ToString()
                idtemq = dgv_usados.Item(2, dgv_usados.CurrentRow.Index).Value.ToString()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the editing controls together; the bandera argument shadows the method name inside
    ''' the body.
    ''' </summary>
    Public Sub bandera(pbagr As PictureBox, pbelim As PictureBox, dgv_dispo As DataGridView, dgv_usados As DataGridView, tstGuardar As ToolStripButton, tstModificar As ToolStripButton, bandera As Boolean)
        pbagr.Enabled = bandera
        pbelim.Enabled = bandera
        dgv_dispo.Enabled = bandera
        dgv_usados.Enabled = bandera
        tstGuardar.Enabled = bandera
        ' The If yields the Integer 0 or 1, which converts to False or True. tstModificar is
        ' therefore disabled while editing is enabled, and enabled otherwise.
        tstModificar.Enabled = If(bandera = True, 0, 1)
    End Sub

    ''' <summary>
    ''' Moves the available row the user chose into the used grid, capped so the used grid never
    ''' exceeds eight rows. Example: with 7 used rows the insert makes 8; with 8 the warning is
    ''' shown instead. The image name comes from the valores cache through OptenerNombreImagen, not
    ''' from the grid. The row removed is dgv_dispo.CurrentRow, so the caller's nombrea and idtema
    ''' must describe that same row, as ItemSeleccD provides.
    ''' </summary>
    Public Sub PasaDatoDerecha(dgv_dispo As DataGridView, dgv_usados As DataGridView, image As Image, nombrea As String, idtema As String)
        llena.Mensaje(l1, p1, "", 1)
        If dgv_usados.RowCount < 8 Then
            OptenerNombreImagen(idtema, nombre)
            ai.AsignarIconos(nombre, image)
            dgv_usados.Rows.Insert(0, image, nombrea, idtema)
            dgv_dispo.Rows.Remove(dgv_dispo.CurrentRow)
            ' Scans all 1000 slots and sets column 2 to "1" for each cached row with this id.
            ' GuardarAccesos later writes that value to edom.
            For i As Integer = 0 To 999
                If valores(i, 0) = idtema Then
                    valores(i, 2) = "1"
                End If
            Next
        Else
            llena.Mensaje(l1, p1, "Solo debe seleccionar 8 accesos directos", 2)
        End If
    End Sub

    ''' <summary>
    ''' Moves the current used row back to the top of the available grid; it needs at least one used
    ''' row. The cache change goes to column 4 of the matching rows, which GuardarAccesos writes for
    ''' rows found in dgv_dispo.
    ''' </summary>
    Public Sub PasaDatoIzquierda(dgv_dispo As DataGridView, dgv_usados As DataGridView, image As Image, nombreq As String, idtemq As String)
        llena.Mensaje(l1, p1, "", 3)
        If dgv_usados.RowCount > 0 Then
            OptenerNombreImagen(idtemq, nombre)
            ai.AsignarIconos(nombre, image)
            dgv_dispo.Rows.Insert(0, image, nombreq, idtemq)
            dgv_usados.Rows.Remove(dgv_usados.CurrentRow)
            For i As Integer = 0 To 999
                If valores(i, 0) = idtemq Then
                    valores(i, 4) = "0"
                End If
            Next
        Else
            llena.Mensaje(l1, p1, "No cuenta accesos directos disponibles ", 2)
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the shortcut editor. It remembers the message controls, opens the connection
    ''' and loads the menu rows into dgv_aux. It trims the grid, then distributes the rows through
    ''' llenaListBox. With no declared return type, bol is returned as Object.
    ''' </summary>
    Public Function LlenaCatalogo(lblMensajes As Label, picMensajes As PictureBox, dgv_aux As DataGridView, dgv_dispo As DataGridView, dgv_usados As DataGridView, ByRef bol As Boolean)
        l1 = lblMensajes
        p1 = picMensajes
        llena.Mensaje(l1, p1, "", 3)
        ConexionOle = OdbConnection.CreaConnection(StrRutaDatos, OdbConnection.sTipoSistema)
        ' The filter depends on OdbConnection.sTipoSistema: one system uses a .T. literal on
        ' estado, the other uses estado=1. The second branch also orders by idc, so used rows
        ' reach dgv_usados in their saved order.
        dtsEnlaza = consulta.DevuelveDTS(" idmenu, nombrem, edom, image ", "tksmenu ", CStr(IIf(OdbConnection.sTipoSistema = "AdminPAQ", "where estado=.T.", "where estado=1 order by idc")), 0)
        bdsDatos.DataSource = dtsEnlaza.Tables(0)
        llena.llenarGrid(dgv_aux, bdsDatos)
        llena.TrimDataGridView(dgv_aux)
        llenaListBox(dgv_aux, dgv_dispo, dgv_usados, bol)
        Return bol
    End Function

    ''' <summary>
    ''' Clears idc on every tksmenu row, then numbers the used grid top to bottom. Example: used
    ''' rows with ids 12 and 5 give idc 1 for 12 and idc 2 for 5. That idc order is what
    ''' LlenaCatalogo and AgregaIconosBotones sort by. Any exception is shown in a message box, and
    ''' bol is then left unchanged.
    ''' </summary>
    Public Sub GuardarAccesos(dgv_usados As DataGridView, dgv_dispo As DataGridView, ByRef bol As Boolean)
        Try
            Dim num6 As Integer = dgv_usados.RowCount
            Dim num7 As Integer = dgv_dispo.RowCount
            ' Resetting idc first leaves only shortcuts still in the used grid with a nonzero
            ' position.
            iClsManttoTablas.operacion("UPDATE tksmenu SET idc= 0")
            For i As Integer = 0 To num6 - 1
                idu = dgv_usados(2, i).Value.ToString()
                For j As Integer = 0 To 999
                    If valores(j, 0) = idu Then
                        iClsManttoTablas.operacion("UPDATE tksmenu SET idc=" & i + 1 & "where idmenu=" & idu)
                        ' edom for a used row is taken from cache column 2, the column
                        ' PasaDatoDerecha sets to "1".
                        ActualizaDatos(" tksmenu ", " edom ", valores(j, 2), "idmenu=" & idu)
                    End If
                Next
            Next
            ' Available rows take their edom from cache column 4, the column PasaDatoIzquierda
            ' sets to "0".
            For i As Integer = 0 To num7 - 1
                idd = dgv_dispo(2, i).Value.ToString()
                For j As Integer = 0 To 999
                    If valores(j, 0) = idd Then
                        ActualizaDatos(" tksmenu ", " edom ", valores(j, 4), "idmenu=" & idd)
                    End If
                Next
            Next
            bol = False
            llena.Mensaje(l1, p1, " Operacion satisfactoria ", 1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and runs a single-field UPDATE. The value passes through CInt, so non-numeric text
    ''' throws before any SQL is sent. Table, field and condition are concatenated as given, and the
    ''' function returns Nothing.
    ''' </summary>
    Public Function ActualizaDatos(tabla As String, campo As String, valor As String, condicion As String)
        Dim valores As Integer
        valores = CInt(valor)
        iClsManttoTablas.operacion("UPDATE " + tabla + " SET " + campo + " = " & valores & " WHERE " & condicion)
    End Function

    ''' <summary>
    ''' Runs a SELECT and returns the rows as a DataTable, choosing OLE DB or SqlClient by
    ''' OdbConnection.sTipoSistema. The condition text must carry its own WHERE keyword. With
    ''' Try/Finally and no Catch, errors reach the caller. In every case ConexionOle is closed
    ''' afterwards, while OdbConnection.SQLConnection is left open.
    ''' </summary>
    Public Function ConsultaEdo(campos As String, tabla As String, condicion As String) As DataTable
        Try
            Dim qry As String = "SELECT " & campos & " From " & tabla & " " & condicion
            Dim t As New DataTable
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                ' ConnectionState.Closed is 0, so any other state counts as open and skips Open.
                If (ConexionOle.State > 0) = False Then ConexionOle.Open()
                Dim oData As New OleDbDataAdapter(qry, ConexionOle)
                oData.Fill(t)
            Else
                ' Replaces the shared SQLConnection with the one from getConnectionSQL before each
                ' query.
                OdbConnection.SQLConnection = OdbConnection.getConnectionSQL
                If OdbConnection.SQLConnection.State = ConnectionState.Closed Then OdbConnection.SQLConnection.Open()
                Dim oData As New SqlClient.SqlDataAdapter
                oData.SelectCommand = New SqlClient.SqlCommand(qry, OdbConnection.SQLConnection)
                oData.Fill(t)
            End If
            Return t
        Finally
            ' The null-conditional call avoids an exception when ConexionOle was never created.
            ConexionOle?.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the saved shortcuts (edom=1, estado=1) in idc order and assigns them to the buttons in
    ''' sequence. Counter c always equals i+1, so button k receives result row k-1. Each assigned
    ''' button gets image, tooltip and text but is left hidden. It is flagged in bole(i, 0) so
    ''' BIconos can show it. bole(i, 1) receives the nameform. With no rows, bole is reset and the
    ''' buttons are not touched.
    ''' </summary>
    Public Sub AgregaIconosBotones(tst1 As ToolStripButton, tst2 As ToolStripButton, tst3 As ToolStripButton, tst4 As ToolStripButton, tst5 As ToolStripButton, tst6 As ToolStripButton, tst7 As ToolStripButton, tst8 As ToolStripButton, ByRef bole(,) As String)
        Dim reg As Integer
        Dim c As Integer = 0
        ConexionOle = OdbConnection.CreaConnection(StrRutaDatos, OdbConnection.sTipoSistema)

        dt = ConsultaEdo(" idmenu, nombrem, nameform, image ", "tksmenu ", " where edom=1 and estado=1 order by idc")

        reg = dt.Rows.Count
        If reg > 0 Then
            ' Clears the name columns of all eight slots so buttons left over from a previous load
            ' carry no old values; column 2 is overwritten only for returned rows.
            For i As Integer = 0 To 7
                bot(i, 0) = ""
                bot(i, 1) = ""
                bole(i, 0) = "False"
                bole(i, 1) = ""
            Next
            ' More than eight result rows run past the bounds of bot and bole.
            For i As Integer = 0 To reg - 1
                bot(i, 0) = Convert.ToString(dt.Rows(i)("idmenu"))
                bot(i, 1) = Convert.ToString(dt.Rows(i)("nombrem"))
                bot(i, 2) = Convert.ToString(dt.Rows(i)("image"))
                bole(i, 1) = Convert.ToString(dt.Rows(i)("nameform"))
            Next
            For i As Integer = 0 To reg - 1
                ai.AsignarIconos(bot(i, 2), image)
                c = c + 1
                Select Case c
                    Case 1
                        tst1.Image = image
                        tst1.ToolTipText = bot(i, 1).TrimEnd()
                        tst1.Visible = False
                        ' CBool(1) is True, stored in the String array as "True", the exact text
                        ' BIconos tests for.
                        bole(i, 0) = CBool(1)
                        tst1.Text = bot(i, 1).TrimEnd()
                    Case 2
                        tst2.Image = image
                        tst2.ToolTipText = bot(i, 1).TrimEnd()
                        tst2.Visible = False
                        bole(i, 0) = CBool(1)
                        tst2.Text = bot(i, 1).TrimEnd()
                    Case 3
                        tst3.Image = image
                        tst3.ToolTipText = bot(i, 1).TrimEnd()
                        tst3.Visible = False
                        bole(i, 0) = CBool(1)
                        tst3.Text = bot(i, 1).TrimEnd()
                    Case 4
                        tst4.Image = image
                        tst4.ToolTipText = bot(i, 1).TrimEnd()
                        tst4.Visible = False
                        bole(i, 0) = CBool(1)
                        tst4.Text = bot(i, 1).TrimEnd()
                    Case 5
                        tst5.Image = image
                        tst5.ToolTipText = bot(i, 1).TrimEnd()
                        tst5.Visible = False
                        bole(i, 0) = CBool(1)
                        tst5.Text = bot(i, 1).TrimEnd()
                    Case 6
                        tst6.Image = image
                        tst6.ToolTipText = bot(i, 1).TrimEnd()
                        tst6.Visible = False
                        bole(i, 0) = CBool(1)
                        tst6.Text = bot(i, 1).TrimEnd()
                    Case 7
                        tst7.Image = image
                        tst7.ToolTipText = bot(i, 1).TrimEnd()
                        tst7.Visible = False
                        bole(i, 0) = CBool(1)
                        tst7.Text = bot(i, 1).TrimEnd()
                    Case 8
                        tst8.Image = image
                        tst8.ToolTipText = bot(i, 1).TrimEnd()
                        tst8.Visible = False
                        bole(i, 0) = CBool(1)
                        tst8.Text = bot(i, 1).TrimEnd()
                End Select
            Next
        Else
            For i As Integer = 0 To 7
                bole(i, 0) = "False"
                bole(i, 1) = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows button k+1 exactly when bole(k, 0) is "True". An empty string, "False" or Nothing
    ''' hides it.
    ''' </summary>
    Public Sub BIconos(bole(,) As String, tst1 As ToolStripButton, tst2 As ToolStripButton, tst3 As ToolStripButton, tst4 As ToolStripButton, tst5 As ToolStripButton, tst6 As ToolStripButton, tst7 As ToolStripButton, tst8 As ToolStripButton)
        For i As Integer = 0 To 7
            Select Case i
                Case 0
                    If bole(i, 0) = "True" Then
                        tst1.Visible = CBool(1)
                    Else
                        tst1.Visible = CBool(0)
                    End If
                Case 1
                    If bole(i, 0) = "True" Then
                        tst2.Visible = CBool(1)
                    Else
                        tst2.Visible = CBool(0)
                    End If
                Case 2
                    If bole(i, 0) = "True" Then
                        tst3.Visible = CBool(1)
                    Else
                        tst3.Visible = CBool(0)
                    End If
                Case 3
                    If bole(i, 0) = "True" Then
                        tst4.Visible = CBool(1)
                    Else
                        tst4.Visible = CBool(0)
                    End If
                Case 4
                    If bole(i, 0) = "True" Then
                        tst5.Visible = CBool(1)
                    Else
                        tst5.Visible = CBool(0)
                    End If
                Case 5
                    If bole(i, 0) = "True" Then
                        tst6.Visible = CBool(1)
                    Else
                        tst6.Visible = CBool(0)
                    End If
                Case 6
                    If bole(i, 0) = "True" Then
                        tst7.Visible = CBool(1)
                    Else
                        tst7.Visible = CBool(0)
                    End If
                Case 7
                    If bole(i, 0) = "True" Then
                        tst8.Visible = CBool(1)
                    Else
                        tst8.Visible = CBool(0)
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Opens the dialog whose title equals the clicked item's text, compared exactly and
    ''' case-sensitively. For a ToolStripButton, ToString returns its Text, which
    ''' AgregaIconosBotones sets from nombrem. Entries 0 to 6 of bot and bole must be non-Nothing
    ''' because TrimEnd runs on them first; AgregaIconosBotones guarantees this when it finds rows.
    ''' A match exits on the first pass; with no match the loop runs seven times doing nothing.
    ''' </summary>
    Public Sub ClicButtons(ByVal sender As System.Object, bole(,) As String)
        Dim tema As String = sender.ToString()
        Dim nombrem As String
        Dim nameform As String
        Dim Formus As New Form
        For i As Integer = 0 To 6
            nombrem = bot(i, 1).TrimEnd()
            nameform = bole(i, 1).TrimEnd()
            If tema.Equals("Pedido") Then
                FrmVts08.ShowDialog()
                Exit For
            ElseIf tema.Equals("Tesoreria") Then
                FrmTes01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Lista de Materiales") Then
                FrmPln01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Asignación de Recursos") Then
                FrmPln02.ShowDialog()
                Exit For
            ElseIf tema.Equals("Hoja de Embarques") Then
                FrmEmb01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Unidades de Embarques") Then
                FrmEmb03.ShowDialog()
                Exit For
            ElseIf tema.Equals("Salidas") Then
                ' The shared values tipoMovimiento and bDevolucion are set before the modal dialog
                ' opens, so they hold these values while it runs.
                tipoMovimiento = "Salida"
                bDevolucion = 0
                FrmAmp01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Sustitución de M.P") Then
                FrmAmp02.ShowDialog()
                Exit For
            ElseIf tema.Equals("Entradas") Then
                bDevolucion = 0
                tipoMovimiento = "Entrada"
                FrmApt01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Autorizar Excedentes M.P/P.T") Then
                FrmAmp04.ShowDialog()
                Exit For
            ElseIf tema.Equals("Cargar Inventario Por lote") Then
                FrmGen01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Existencias de producton") Then
                FrmGen04.ShowDialog()
                Exit For
            ElseIf tema.Equals("Pizarron Electrónico") Then
                FrmPln03.ShowDialog()
                Exit For
            ElseIf tema.Equals("Consulta de lotes de producción") Then
                FrmGen03.ShowDialog()
                Exit For
            ElseIf tema.Equals("Estructuras de Productos") Then
                FrmIng01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Procesos") Then
                FrmIng11.ShowDialog()
                Exit For
            ElseIf tema.Equals("Operaciones") Then
                FrmIng03.ShowDialog()
                Exit For
            ElseIf tema.Equals("Centros de trabajo") Then
                FrmIng02.ShowDialog()
                Exit For
            ElseIf tema.Equals("Jornadas productivas") Then
                FrmIng10.ShowDialog()
                Exit For
            ElseIf tema.Equals("Grupos") Then
                FrmIng04.ShowDialog()
                Exit For
            ElseIf tema.Equals("Ciclos de producción") Then
                FrmIng05.ShowDialog()
                Exit For
            ElseIf tema.Equals("Materia prima sustituta") Then
                FrmIng06.ShowDialog()
                Exit For
            ElseIf tema.Equals("Factor de conversión") Then
                FrmIng08.ShowDialog()
                Exit For
            ElseIf tema.Equals("Materia prima por estructura") Then
                FrmIng15.ShowDialog()
                Exit For
            ElseIf tema.Equals("Simulación de Lista de Materiales") Then
                FrmIng13.ShowDialog()
                Exit For
            ElseIf tema.Equals("Configuraciones especiales") Then
                FrmCng01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Usuarios") Then
                FrmGen07.ShowDialog()
                Exit For
            ElseIf tema.Equals("Configuración General") Then
                FrmGen08.ShowDialog()
                Exit For
            ElseIf tema.Equals("Pedidos Pendientes por Entregar") Then
                FrmGen10.ShowDialog()
                Exit For
            ElseIf tema.Equals("Dias no laborales") Then
                FrmRh01.ShowDialog()
                Exit For
            ElseIf tema.Equals("Permisos") Then
                FrmCng00.ShowDialog()
                Exit For
            ElseIf tema.Equals("Accesos Directos") Then
                MenuPrinovio.ShowDialog()
                Exit For
            ElseIf tema.Equals("Estado de Pedidos") Then
                FrmGen05.ShowDialog()
                Exit For
            ElseIf tema.Equals("Bitacora de Producción") Then
                FrmGen09.ShowDialog()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' When ConexionOle is Nothing, State &gt; 0 evaluates to Nothing, which If treats as False. No
    ''' Close is attempted.
    ''' </summary>
    Public Sub cierraconex()
        If ConexionOle?.State > 0 Then
            ConexionOle.Close()
        End If
    End Sub

    ''' <summary>
    ''' Finds the cached image name for an id by numeric comparison. For example, id "7" matches a
    ''' cached " 7" after Trim. A non-numeric id throws at CInt. When several slots match, the last
    ''' one wins. With no match, nombreimagen keeps what it held.
    ''' </summary>
    Private Sub OptenerNombreImagen(id As String, ByRef nombreimagen As String)
        Dim ids As Integer = CInt(id)
        For i As Integer = 0 To 999
            ' In Visual Basic a Nothing string compares equal to "", so this test passes only for
            ' non-empty entries.
            If valores(i, 0) <> Nothing Or valores(i, 0) <> "" Then
                Dim idss As String = valores(i, 0).Trim()
                If ids = CDbl(idss) Then
                    nombreimagen = valores(i, 3)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets each saved shortcut's enabled flag from the user's tblaccesostks rows, using the same
    ''' idc order as the buttons. When an idacceso equals the shortcut's nomm, bole(i, 1) becomes
    ''' "False" for edoitem 0 and "True" otherwise. That slot is where AgregaIconosBotones stored
    ''' nameform, so afterwards it holds the flag. Shortcuts with no matching access row keep the
    ''' old value, which AsiganEstado treats as disabled unless it is "True".
    ''' </summary>
    Public Sub HabilitaBoton(tst1 As ToolStripButton, tst2 As ToolStripButton, tst3 As ToolStripButton, tst4 As ToolStripButton, tst5 As ToolStripButton, tst6 As ToolStripButton, tst7 As ToolStripButton, tst8 As ToolStripButton, IDuser As Integer, bole(,) As String)
        dts = consulta.DevuelveDTS(" nomm ", " tksmenu ", " WHERE edom=1 and estado=1 order by idc", 0)
        Dim dtx As DataTable = dts.Tables(0)
        If dtx.Rows.Count > 0 Then
            ' IDuser is concatenated as a number into the WHERE clause.
            Dim dts0 As DataTable = consulta.DevuelveDTS(" idacceso, edoitem ", " tblaccesostks ", " WHERE iduser=" & IDuser, 0).Tables(0)
            If dts0.Rows.Count > 0 Then
                For i As Integer = 0 To dtx.Rows.Count - 1
                    Dim nommr As String = dtx.Rows(i)(0).ToString().Trim
                    For x As Integer = 0 To dts0.Rows.Count - 1
                        Dim nommr0 As String = dts0.Rows(x)(0).ToString().Trim
                        ' edoitem must be numeric text, or CInt throws.
                        Dim edoitem As Integer = CInt(dts0.Rows(x)(1).ToString().Trim)
                        ' As in OptenerNombreImagen, this test is true only for a non-empty nomm.
                        If nommr <> "" Or nommr <> Nothing Then
                            If nommr = nommr0 Then
                                If edoitem = CInt(0) Then
                                    bole(i, 1) = "False"
                                Else
                                    bole(i, 1) = "True"
                                End If
                            End If
                        Else
                            bole(i, 0) = "True"
                        End If
                    Next
                Next
                AsiganEstado(bole, tst1, tst2, tst3, tst4, tst5, tst6, tst7, tst8)
            End If
        Else
            ' With no saved shortcuts, bole and the buttons' Enabled state are left as they were.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enables button k+1 exactly when bole(k, 1) is "True"; any other text, including a leftover
    ''' form name, disables it.
    ''' </summary>
    Private Sub AsiganEstado(bole(,) As String, tst1 As ToolStripButton, tst2 As ToolStripButton, tst3 As ToolStripButton, tst4 As ToolStripButton, tst5 As ToolStripButton, tst6 As ToolStripButton, tst7 As ToolStripButton, tst8 As ToolStripButton)
        For i As Integer = 0 To 7
            Select Case i
                Case 0
                    If bole(i, 1) = "True" Then
                        tst1.Enabled = CBool(1)
                    Else
                        tst1.Enabled = CBool(0)
                    End If
                Case 1
                    If bole(i, 1) = "True" Then
                        tst2.Enabled = CBool(1)
                    Else
                        tst2.Enabled = CBool(0)
                    End If
                Case 2
                    If bole(i, 1) = "True" Then
                        tst3.Enabled = CBool(1)
                    Else
                        tst3.Enabled = CBool(0)
                    End If
                Case 3
                    If bole(i, 1) = "True" Then
                        tst4.Enabled = CBool(1)
                    Else
                        tst4.Enabled = CBool(0)
                    End If
                Case 4
                    If bole(i, 1) = "True" Then
                        tst5.Enabled = CBool(1)
                    Else
                        tst5.Enabled = CBool(0)
                    End If
                Case 5
                    If bole(i, 1) = "True" Then
                        tst6.Enabled = CBool(1)
                    Else
                        tst6.Enabled = CBool(0)
                    End If
                Case 6
                    If bole(i, 1) = "True" Then
                        tst7.Enabled = CBool(1)
                    Else
                        tst7.Enabled = CBool(0)
                    End If
                Case 7
                    If bole(i, 1) = "True" Then
                        tst8.Enabled = CBool(1)
                    Else
                        tst8.Enabled = CBool(0)
                    End If
            End Select
        Next
    End Sub
End Class
