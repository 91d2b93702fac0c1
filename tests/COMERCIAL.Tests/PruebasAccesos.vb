Imports System.Data.SqlClient
Imports System.Reflection

Public Class PruebasAccesos

    ''' <summary>
    ''' Entry id n takes Nombres(n - 1) as its name, and the assertions compare button texts with
    ''' these names, so ids run from 1 to 20.
    ''' </summary>
    Private Shared ReadOnly Nombres As String() = {"Pedido", "Tesoreria", "Lista de Materiales", "Hoja de Embarques", "Unidades de Embarques",
        "Sustitución de M.P", "Autorizar Excedentes M.P/P.T", "Cargar Inventario Por lote", "Existencias de producton", "Pizarron Electrónico",
        "Consulta de lotes de producción", "Estructuras de Productos", "Procesos", "Operaciones", "Centros de trabajo", "Jornadas productivas",
        "Grupos", "Ciclos de producción", "Materia prima sustituta", "Factor de conversión"}

    ''' <summary>
    ''' xUnit builds a new instance for each test, so both tables are emptied before every test and
    ''' hold only that test's rows.
    ''' </summary>
    Public Sub New()
        IniciarDetrasDeLicencia()
        Ejecuta("DELETE FROM tksmenu")
        Ejecuta("DELETE FROM tblaccesostks")
    End Sub

    Private Sub Ejecuta(sql As String, ParamArray valores() As Object)
        Using cn As SqlConnection = OdbConnection.getConnectionSQL()
            Dim comando As New SqlCommand(sql, cn)
            For i As Integer = 0 To valores.Length - 1
                comando.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cn.Open()
            comando.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Entry id (1-based) of Nombres, its nomm "N<id>".
    ''' </summary>
    Private Sub Entrada(id As Integer, edom As Integer, idc As Integer, Optional estado As Boolean = True)
        ' As the first test shows, edom 1 puts an entry on the bar, idc orders it there and estado
        ' False keeps it off; image and nameform are fixed.
        Ejecuta("INSERT INTO tksmenu (idmenu, nombrem, edom, image, estado, idc, nameform, nomm) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                id, Nombres(id - 1), edom, "bitacora", estado, idc, "", "N" & id)
    End Sub

    Private Sub Acceso(iduser As Integer, id As Integer, edoitem As Integer)
        ' Access rows point at the entry through its nomm, not its idmenu.
        Ejecuta("INSERT INTO tblaccesostks (iduser, idacceso, edoitem) VALUES (@p0, @p1, @p2)", iduser, "N" & id, edoitem)
    End Sub

    Private Shared Function Botones(principal As FrmPrincipal) As ToolStripButton()
        Return {principal.tsb1, principal.tsb2, principal.tsb3, principal.tsb4, principal.tsb5, principal.tsb6, principal.tsb7, principal.tsb8}
    End Function

    Private Shared Function Visibles(principal As FrmPrincipal) As String()
        ' Available is read rather than Visible, since a ToolStripItem's Visible also reads false
        ' while its strip is not shown; Available is the item's own setting.
        Return Botones(principal).Where(Function(b) b.Available).Select(Function(b) b.Text).ToArray()
    End Function

    Private Shared Sub Clic(control As Control)
        ' Raises Click through the protected OnClick of Control, for controls that have no public
        ' PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Sub Selecciona(dgv As DataGridView, id As Integer)
        ' Column 2 holds the menu id and column 1 the name; First throws when no row has the id.
        dgv.CurrentCell = dgv(1, dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = id.ToString).Index)
    End Sub

    Private Shared Function NombresDe(dgv As DataGridView) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray()
    End Function

    <Fact>
    Public Sub LaBarraMuestraLosAccesosEnUsoPorSuLugarHabilitadosPorElUsuarioYAbreLaForma()
        ' The idc values 3, 1, 2, 4, 4, 5, 6 give the bar order 2, 3, 1, 6, 7, 8: entry 4 has edom
        ' 0, and entry 5 shares idc 4 but has estado False.
        Entrada(1, 1, 3)
        Entrada(2, 1, 1)
        Entrada(3, 1, 2)
        Entrada(4, 0, 0)
        Entrada(5, 1, 4, False)
        Entrada(6, 1, 4)
        Entrada(7, 1, 5)
        Entrada(8, 1, 6)
        For Each id As Integer In {1, 2, 6, 7}
            Acceso(1, id, 1)
        Next
        ' Entries 3 and 8 get edoitem 0 for user 1, so their buttons show but stay disabled; user
        ' 2's access to entry 3 leaves it disabled.
        Acceso(1, 3, 0)
        Acceso(1, 8, 0)
        Acceso(2, 3, 1)
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            Assert.Equal({2, 3, 1, 6, 7, 8}.Select(Function(id) Nombres(id - 1)), Visibles(principal))
            Assert.Equal({True, False, True, True, True, False}, Botones(principal).Take(6).Select(Function(b) b.Enabled))

            ' tsb3 is the third visible button, entry 1, and the dialog it opens says Pedido.
            Dim textos = Responder(DialogResult.Cancel, Sub() principal.tsb3.PerformClick())
            Assert.Equal({"Pedido"}, textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElEditorMueveRechazaElNovenoGuardaYLaBarraLoSigue()
        For id As Integer = 1 To 20
            ' Ids 13 to 20 go on the bar with idc 21 - id, so 20 gets 1 and 13 gets 8, filling all
            ' eight buttons; ids 1 to 12 stay available.
            Entrada(id, If(id > 12, 1, 0), If(id > 12, 21 - id, 0))
            Acceso(1, id, 1)
        Next
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            Assert.Equal(Enumerable.Range(13, 8).Reverse().Select(Function(id) Nombres(id - 1)), Visibles(principal))

            Using editor As New MenuPrinovio
                editor.Show()
                Application.DoEvents()
                Assert.Equal("Solo cuenta con 8 accesos directos", editor.lblMensajes.Text.Trim)
                Assert.Equal(Visibles(principal), NombresDe(editor.dgv_usados))
                Assert.Equal(12, editor.dgv_dispo.RowCount)

                editor.tstModificar.PerformClick()
                Selecciona(editor.dgv_dispo, 1)
                Clic(editor.pbagr)
                Assert.Equal("Solo debe seleccionar 8 accesos directos", editor.lblMensajes.Text.Trim)
                Assert.Equal(8, editor.dgv_usados.RowCount)

                Selecciona(editor.dgv_usados, 14)
                Clic(editor.pbelim)
                Selecciona(editor.dgv_dispo, 1)
                Clic(editor.pbagr)
                Selecciona(editor.dgv_usados, 13)
                Clic(editor.pbelim)
                ' After removing 14, adding 1 and removing 13, the added entry heads the list, and
                ' the saved idc order follows the grid.
                Assert.Equal({1, 20, 19, 18, 17, 16, 15}.Select(Function(id) Nombres(id - 1)), NombresDe(editor.dgv_usados))
                editor.tstGuardar.PerformClick()
                Assert.Equal("Operacion satisfactoria", editor.lblMensajes.Text.Trim)
                Assert.False(editor.tstGuardar.Enabled)
            End Using

            Dim usados = New CLSdevuelveDts().DevuelveDTS("idmenu", "tksmenu", "WHERE edom=1 ORDER BY idc").Tables(0).AsEnumerable().Select(Function(r) CInt(r(0)))
            Assert.Equal({1, 20, 19, 18, 17, 16, 15}, usados)

            Dim textos = Responder(DialogResult.Cancel, Sub() principal.mnuAccesosDirectos.PerformClick())
            Assert.StartsWith("Accesos Directos", textos.Single())
            Assert.Equal({1, 20, 19, 18, 17, 16, 15}.Select(Function(id) Nombres(id - 1)), Visibles(principal))
        End Using
    End Sub

End Class
