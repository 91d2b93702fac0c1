Imports System.IO

Public Class PruebasOffice

    Public Sub New()
        ' Runs once per test, because xUnit creates a new instance for each one.
        IniciarDetrasDeLicencia()
    End Sub

    Private Shared Function UltimoLibro(antes As String()) As String()
        ' Compares the directory against the snapshot antes. Single throws unless exactly one new
        ' excel_*.txt appeared, so each export checked this way must write one file.
        Dim nuevo As String = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "excel_*.txt").Except(antes).Single()
        Return File.ReadAllLines(nuevo)
    End Function

    <Fact>
    Public Sub ExportarGridAExcelEscribeLosRenglonesBajoSusEncabezados()
        ' With AllowUserToAddRows off, the grid holds only the rows added here.
        Dim dgv As New DataGridView With {.AllowUserToAddRows = False}
        dgv.Columns.Add("cNombre", "Nombre")
        dgv.Columns.Add("cCodigo", "Codigo")
        dgv.Columns.Add("cOculta", "Oculta")
        ' The hidden column must not appear in the output.
        dgv.Columns("cOculta").Visible = False
        dgv.Columns.Add("cCantidad", "Cantidad")
        dgv.Rows.Add("Tornillo", "P01", "x", "12.5")
        dgv.Rows.Add("Tuerca", "P02", "y", "3")
        Dim antes = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "excel_*.txt")

        ' A return of 1S means success. "Codigo" is passed as the column to export first.
        Assert.Equal(1S, New ClsAutomatizacionOffice().ExportarGridAExcel(dgv, "Existencias", "Codigo", "Almacén 1", "Hoy"))

        ' Skip(1) drops the file's first line and each remaining line is split on tabs. Index 0
        ' holds the company name, 5 the title, 7 the headers and 8 onward the data rows.
        Dim renglones = UltimoLibro(antes).Skip(1).Select(Function(r) r.Split(ControlChars.Tab)).ToArray()
        Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, renglones(0)(0))
        Assert.Equal("Existencias", renglones(5)(0))
        ' Grid order Nombre, Codigo, Oculta, Cantidad becomes Codigo, Nombre, Cantidad: the named
        ' column moves first and the hidden one is dropped.
        Assert.Equal({"Codigo", "Nombre", "Cantidad"}, renglones(7).Take(3))
        Assert.Equal({"P01", "Tornillo", "12.5"}, renglones(8).Take(3))
        Assert.Equal({"P02", "Tuerca", "3"}, renglones(9).Take(3))
    End Sub

    <Fact>
    Public Sub ExportarGridAExcelConservaLaColumnaCuyoNombreCabeEnElDeUnaPrincipalYUnGridVacio()
        Dim dgv As New DataGridView With {.AllowUserToAddRows = False}
        ' The header "Codigo" is contained in the named column's header "Codigo Barras", yet both
        ' must survive, in grid order.
        dgv.Columns.Add("cBarras", "Codigo Barras")
        dgv.Columns.Add("cNombre", "Nombre")
        dgv.Columns.Add("cCodigo", "Codigo")
        ' An empty grid still returns 1. The snapshot is taken after this call, so only the next
        ' export's file is read.
        Assert.Equal(1S, New ClsAutomatizacionOffice().ExportarGridAExcel(dgv, "Existencias", "Codigo Barras"))

        dgv.Rows.Add("750100", "Tornillo", "P01")
        Dim antes = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "excel_*.txt")
        Assert.Equal(1S, New ClsAutomatizacionOffice().ExportarGridAExcel(dgv, "Existencias", "Codigo Barras"))

        Dim renglones = UltimoLibro(antes).Skip(1).Select(Function(r) r.Split(ControlChars.Tab)).ToArray()
        Assert.Equal({"Codigo Barras", "Nombre", "Codigo"}, renglones(7).Take(3))
        Assert.Equal({"750100", "Tornillo", "P01"}, renglones(8).Take(3))
    End Sub

End Class

Public Class PruebasCorreo

    ''' <summary>
    ''' One instance is shared by the constructor and the tests. operacion runs on whichever
    ''' connection CreaConnection set last.
    ''' </summary>
    Private ReadOnly mantto As New ClsManttoTablas

    Public Sub New()
        IniciarDetrasDeLicencia()
        OdbConnection.CreaConnection("CompacWAdmin", OdbConnection.sTipoSistema)
        mantto.operacion("DELETE FROM tbl00001tk WHERE iduser IN (1, 2)")
        mantto.operacion("INSERT INTO tbl00001tk (iduser, nombre, paterno, email, clave, acceso, clavec, servsmtp, puerto, seguridad) VALUES " &
                         "(1, 'Ana', 'Ruiz', 'ana@empresa.mx', 'c1', 5, 'x', '127.0.0.1', 2525, 0), (2, 'Luis', 'Paz', 'luis@empresa.mx', 'c2', 1, '', '', 0, 0)")
        ' Switches back to the company database before its tables are seeded.
        OdbConnection.CreaConnection(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sTipoSistema)
        mantto.operacion("DELETE FROM tblconceptostk WHERE ctipodoc IN (5000, 5003)")
        mantto.operacion("INSERT INTO tblconceptostk (ident, clave, ctipodoc, valida) VALUES (1, '127.0.0.1', 5000, 0), (4, '', 5003, 0)")
        mantto.operacion("DELETE FROM tbl00002tk")
        mantto.operacion("DELETE FROM tbl00003tk")
        ' Record 7 sends to users 1 and 2 (tab-separated) with user 2 as Cc. Record 8 has an empty
        ' To and only a Cc.
        mantto.operacion("INSERT INTO tbl00002tk (ident, operacion, subopera, para_to, para_cc, para_bcc) VALUES (7, 1, 2, '1" & vbTab & "2', '2', ''), (8, 1, 2, '', '1', '')")
        mantto.operacion("INSERT INTO tbl00003tk (operacion, subopera, asunto, cuerpo, firma) VALUES (1, 2, 'Orden planeada', 'La orden quedó planeada.', 'Producción')")
    End Sub

    <Fact>
    Public Sub EnvioCorreoElectronicoEntregaElMensajeAlServidor()
        Dim raiz As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binaries until it reaches the directory that holds
        ' COMERCIAL.slnx.
        Do Until IO.File.Exists(IO.Path.Combine(raiz.FullName, "COMERCIAL.slnx"))
            raiz = raiz.Parent
        Loop
        ' The delivered message is expected as a new file in .run/correo under that directory.
        Dim carpeta As String = IO.Path.Combine(raiz.FullName, ".run", "correo")
        IO.Directory.CreateDirectory(carpeta)
        Dim antes = IO.Directory.GetFiles(carpeta)

        Assert.Equal(1S, New ClsAutomatizacionOffice().EnvioCorreoElectronico(7, "Folio 15", "(15)"))

        Dim nuevos As String() = {}
        ' Polls up to 50 times, 100 ms apart (about 5 s), because the file can appear after
        ' EnvioCorreoElectronico returns.
        For intento As Integer = 1 To 50
            nuevos = IO.Directory.GetFiles(carpeta).Except(antes).ToArray()
            If nuevos.Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim mensaje As String = IO.File.ReadAllText(nuevos.Single())
        ' The envelope lists ana and luis from To and luis again from Cc, so a duplicate stays.
        ' The sender is user 1's address.
        Assert.Contains("X-Envelope-To: ana@empresa.mx, luis@empresa.mx, luis@empresa.mx", mensaje)
        Assert.Contains("Cc: luis@empresa.mx", mensaje)
        Assert.Matches("(?m)^From: .*ana@empresa\.mx", mensaje)
        ' The subject is asunto, a space, then the third argument.
        Assert.Contains("Subject: Orden planeada (15)", mensaje)
        ' The body after the first blank line is base64 of UTF-8 text. It decodes to cuerpo, the
        ' second argument and firma, separated by three line breaks each.
        Dim cuerpo As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mensaje.Substring(mensaje.IndexOf(vbCrLf & vbCrLf)).Trim))
        Assert.Equal("La orden quedó planeada." & vbCrLf & vbCrLf & vbCrLf & "Folio 15" & vbCrLf & vbCrLf & vbCrLf & "Producción", cuerpo)
    End Sub

    <Fact>
    Public Sub UnPuertoVacioFallaYDejaLaConexionEnLaEmpresa()
        OdbConnection.CreaConnection("CompacWAdmin", OdbConnection.sTipoSistema)
        ' The port is blanked on the CompacWAdmin connection, then the company connection is
        ' restored before the call.
        mantto.operacion("UPDATE tbl00001tk SET puerto=NULL WHERE iduser=1")
        OdbConnection.CreaConnection(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sTipoSistema)

        ' A missing port yields -2S, and afterwards sBaseDatos points at the company database
        ' again.
        Assert.Equal(-2S, New ClsAutomatizacionOffice().EnvioCorreoElectronico(7))
        Assert.Equal(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sBaseDatos)
    End Sub

    <Fact>
    Public Sub SinDestinatarioDevuelveMenosCuatro()
        ' An empty To gives -4S even though record 8 has a Cc.
        Assert.Equal(-4S, New ClsAutomatizacionOffice().EnvioCorreoElectronico(8))
    End Sub

End Class
