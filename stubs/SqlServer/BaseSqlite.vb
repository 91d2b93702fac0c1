' Stand-in for SQL Server: one database as a SQLite file; runs each batch statement by statement.
Public Class BaseSqlite

    Private Shared ReadOnly Candados As New Dictionary(Of String, Object)
    Private ReadOnly cnx As SqliteConnection
    Private ReadOnly candado As Object

    Shared Sub RegistrarFunciones()
        For Each tipo In GetType(BaseSqlite).Assembly.GetTypes()
            If tipo.IsSubclassOf(GetType(FuncionTsql)) AndAlso Not tipo.IsAbstract Then SqliteFunction.RegisterFunction(tipo)
        Next
    End Sub

    Sub New(nombre As String)
        Dim limpio = String.Concat(nombre.Select(Function(x) If(Path.GetInvalidFileNameChars().Contains(x) OrElse x = "."c, "_"c, x)))
        Dim archivo = Directory.GetFiles(Programa.CarpetaDatos, "*.db").FirstOrDefault(
            Function(a) String.Equals(Path.GetFileName(a), limpio & ".db", StringComparison.OrdinalIgnoreCase))
        If archivo Is Nothing Then archivo = Path.Combine(Programa.CarpetaDatos, limpio & ".db")
        Dim c As Object = Nothing
        SyncLock Candados
            If Not Candados.TryGetValue(archivo, c) Then
                c = New Object()
                Candados(archivo) = c
            End If
        End SyncLock
        candado = c
        SyncLock candado
            ' A database that does not exist yet is created here as a new SQLite file with the
            ' schemas applied, so a login to any name succeeds. SQL Server refuses an unknown
            ' database with error 4060.
            Dim nueva = Not File.Exists(archivo)
            cnx = New SqliteConnection("Data Source=" & archivo)
            cnx.Open()
            If nueva Then AplicarEsquemas()
        End SyncLock
    End Sub

    Sub Cerrar()
        cnx.Dispose()
    End Sub

    Private Sub AplicarEsquemas()
        For Each ruta In Programa.Esquemas
            If Not File.Exists(ruta) Then Continue For
            Using tr = cnx.BeginTransaction()
                For Each ins In Traductor.Dividir(File.ReadAllText(ruta))
                    Dim sql = Traductor.Traducir(ins, Function(x) 0)
                    Try
                        Using cmd As New SqliteCommand(sql, cnx)
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As Exception
                        Console.Error.WriteLine("Esquema " & ruta & ": " & Mensaje(ex) & " en: " & sql)
                    End Try
                Next
                tr.Commit()
            End Using
        Next
    End Sub

    Private Shared Function Mensaje(ex As Exception) As String
        Return Regex.Replace(ex.Message, "^SQLite error\s*", "").Replace(vbCrLf, " ").Replace(vbLf, " ").Trim()
    End Function

    Function Ejecutar(lote As String, parametros As Dictionary(Of String, Object)) As List(Of Resultado)
        Dim res As New List(Of Resultado)
        SyncLock candado
            Dim columnas As Dictionary(Of String, Integer) = Nothing
            Dim tipoDe = Function(nombre As String) As Integer
                             Dim n = nombre.Trim("["c, "]"c, """"c)
                             If n.StartsWith("@") Then
                                 If Not parametros.ContainsKey(n) Then Return 0
                                 Dim v = parametros(n)
                                 Return If(TypeOf v Is String, 1, If(TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Boolean, 2, 0))
                             End If
                             If columnas Is Nothing Then columnas = TiposColumnas()
                             Return If(columnas.ContainsKey(n), columnas(n), 0)
                         End Function
            For Each ins In Traductor.Dividir(lote)
                Dim sql = Traductor.Traducir(ins, tipoDe)
                Dim r As Resultado
                Try
                    r = EjecutarUna(sql, parametros)
                Catch ex As Exception
                    Dim m = Mensaje(ex)
                    Dim numero = 50000
                    ' Only these four SQLite messages get SQL Server's own numbers (102 syntax,
                    ' 208 unknown table, 207 unknown column, 2627 unique key). Every other failure
                    ' gets 50000, and the message text is SQLite's, not SQL Server's.
                    If m.Contains("syntax error") Then numero = 102
                    If m.Contains("no such table") Then numero = 208
                    If m.Contains("no such column") Then numero = 207
                    If m.Contains("UNIQUE constraint") Then numero = 2627
                    r = New Resultado With {.Mensaje = "SQLite: " & m, .Numero = numero}
                    Console.Error.WriteLine("Error SQL: " & m & " en: " & sql)
                End Try
                res.Add(r)
                ' The batch stops at the first failing statement, after the earlier ones have
                ' already run. SQL Server runs none of a batch with a syntax error, and goes on
                ' past a key violation.
                If r.Mensaje IsNot Nothing Then Exit For
                If {"CREATE", "ALTER", "DROP"}.Contains(ins.First(Function(x) x.Tipo <> "e"c).Palabra()) Then columnas = Nothing
            Next
        End SyncLock
        Return res
    End Function

    ' Column name -> 1 when text in every table that has it, 2 when never text, 0 when mixed (for + as concatenation).
    Private Function TiposColumnas() As Dictionary(Of String, Integer)
        Dim tipos As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Dim tablas As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type IN ('table','view')", cnx)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    tablas.Add(rd.GetString(0))
                End While
            End Using
        End Using
        For Each tabla In tablas
            Using cmd As New SqliteCommand("PRAGMA table_info(""" & tabla.Replace("""", """""") & """)", cnx)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        Dim nombre = Convert.ToString(rd.GetValue(1))
                        Dim tipo = Convert.ToString(rd.GetValue(2)).ToUpperInvariant()
                        Dim clase = If(tipo.Contains("CHAR") OrElse tipo.Contains("TEXT") OrElse tipo.Contains("CLOB"), 1, 2)
                        tipos(nombre) = If(tipos.ContainsKey(nombre) AndAlso tipos(nombre) <> clase, 0, clase)
                    End While
                End Using
            End Using
        Next
        Return tipos
    End Function

    Private Shared Function ValorSqlite(v As Object) As Object
        If TypeOf v Is Date Then Return CDate(v).ToString(FormatoFecha, CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then Return CDbl(v)
        Return v
    End Function

    Private Function EjecutarUna(sql As String, parametros As Dictionary(Of String, Object)) As Resultado
        Dim r As New Resultado
        Dim primera = Regex.Match(sql, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
        Select Case primera
            Case "SELECT" : r.Comando = &HC1
            Case "INSERT" : r.Comando = &HC3
            Case "DELETE" : r.Comando = &HC4
            Case "UPDATE" : r.Comando = &HC5
        End Select
        Using cmd As New SqliteCommand(sql, cnx)
            For Each p In parametros
                Dim nombre = p.Key.ToLowerInvariant()
                If Regex.IsMatch(sql, Regex.Escape(nombre) & "(?![\w@#$])") Then
                    cmd.Parameters.Add(New SqliteParameter(nombre, ValorSqlite(p.Value)))
                End If
            Next
            If r.Comando > &HC1 Then
                r.Afectadas = cmd.ExecuteNonQuery()
                Return r
            End If
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then Return r
                r.Columnas = New List(Of String)
                r.Declarados = New List(Of String)
                For i = 0 To rd.FieldCount - 1
                    r.Columnas.Add(rd.GetName(i))
                    r.Declarados.Add(rd.GetDataTypeName(i))
                Next
                r.Filas = New List(Of Object())
                While rd.Read()
                    Dim fila(rd.FieldCount - 1) As Object
                    For i = 0 To rd.FieldCount - 1
                        Try
                            fila(i) = rd.GetValue(i)
                        Catch ex As Exception
                            Try
                                fila(i) = rd.GetString(i)
                            Catch ex2 As Exception
                                fila(i) = DBNull.Value
                            End Try
                        End Try
                    Next
                    r.Filas.Add(fila)
                End While
            End Using
        End Using
        Return r
    End Function

End Class
