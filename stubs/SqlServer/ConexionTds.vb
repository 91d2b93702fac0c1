' Stand-in for SQL Server: one client connection speaking TDS 7.4 (prelogin without TLS, login, batches, RPC, transactions).
Public Class ConexionTds

    Private Shared ReadOnly Unicode As Encoding = Encoding.Unicode
    Private ReadOnly cliente As TcpClient
    Private ReadOnly flujo As NetworkStream
    Private tamPaquete As Integer = 4096
    Private base As BaseSqlite
    Private nombreBase As String = "master"

    Sub New(c As TcpClient)
        cliente = c
        flujo = c.GetStream()
    End Sub

    Sub Atender()
        Try
            Do
                Dim tipo As Byte
                Dim datos As Byte() = Nothing
                If Not LeerMensaje(tipo, datos) Then Exit Do
                Select Case tipo
                    Case &H12 : Enviar(Prelogin())
                    Case &H10 : Enviar(Login(datos))
                    Case &H1 : Enviar(Lote(datos))
                    Case &H3 : Enviar(Rpc(datos))
                    Case &HE : Enviar(Transaccion(datos))
                    ' An attention (cancel) message only gets DONE with the attention flag. Each
                    ' request has already run to its end before the next message is read, so
                    ' nothing is interrupted, while SQL Server stops the running request.
                    Case &H6 : Enviar(Fin(&HFD, &H20, 0, 0))
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("Conexión: " & ex.ToString())
        Finally
            If base IsNot Nothing Then base.Cerrar()
            cliente.Close()
        End Try
    End Sub

    ' ---- packets ----

    Private Function LeerExacto(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim leidos = 0
        While leidos < n
            Dim k = flujo.Read(b, leidos, n - leidos)
            If k <= 0 Then Return Nothing
            leidos += k
        End While
        Return b
    End Function

    Private Function LeerMensaje(ByRef tipo As Byte, ByRef datos As Byte()) As Boolean
        Dim ms As New MemoryStream()
        Do
            Dim cab = LeerExacto(8)
            If cab Is Nothing Then Return False
            tipo = cab(0)
            Dim largo = cab(2) * 256 + cab(3)
            Dim cuerpo = LeerExacto(largo - 8)
            If cuerpo Is Nothing Then Return False
            ms.Write(cuerpo, 0, cuerpo.Length)
            If (cab(1) And 1) <> 0 Then Exit Do
        Loop
        datos = ms.ToArray()
        Return True
    End Function

    Private Sub Enviar(datos As Byte())
        Dim pos = 0, numero = 1
        Dim maximo = tamPaquete - 8
        Do
            Dim n = Math.Min(maximo, datos.Length - pos)
            Dim ultimo = pos + n >= datos.Length
            Dim paq(n + 7) As Byte
            paq(0) = 4
            paq(1) = If(ultimo, CByte(1), CByte(0))
            paq(2) = CByte((n + 8) >> 8)
            paq(3) = CByte((n + 8) And &HFF)
            paq(6) = CByte(numero And &HFF)
            Array.Copy(datos, pos, paq, 8, n)
            flujo.Write(paq, 0, paq.Length)
            pos += n
            numero += 1
            If ultimo Then Exit Do
        Loop
        flujo.Flush()
    End Sub

    ' ---- prelogin and login ----

    Private Function Prelogin() As Byte()
        ' VERSION, ENCRYPTION (NOT_SUP), INSTOPT, MARS
        Dim datos As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim fichas As Byte() = {0, 1, 2, 4}
        Dim ms As New MemoryStream()
        Dim desp = fichas.Length * 5 + 1
        For i = 0 To fichas.Length - 1
            ms.WriteByte(fichas(i))
            ms.WriteByte(CByte(desp >> 8)) : ms.WriteByte(CByte(desp And &HFF))
            ms.WriteByte(0) : ms.WriteByte(CByte(datos(i).Length))
            desp += datos(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each d In datos
            ms.Write(d, 0, d.Length)
        Next
        Return ms.ToArray()
    End Function

    Private Function Login(d As Byte()) As Byte()
        ' Only the packet size and the database name are read from LOGIN7. User name and password
        ' are skipped, so any credentials log in, whereas SQL Server checks them and fails with
        ' error 18456.
        Dim pedido = BitConverter.ToInt32(d, 8)
        Dim desp = BitConverter.ToUInt16(d, 68)
        Dim largo = BitConverter.ToUInt16(d, 70)
        Dim nombre = Unicode.GetString(d, desp, largo * 2)
        If nombre <> "" Then nombreBase = nombre
        Dim w As New Escritor()
        Try
            base = New BaseSqlite(nombreBase)
        Catch ex As Exception
            w.Errores(4060, "No se puede abrir la base de datos """ & nombreBase & """: " & ex.Message, 1)
            w.Fin(&HFD, 2, 0, 0)
            Return w.Bytes()
        End Try
        w.CambioEntorno(1, Unicode.GetBytes(nombreBase), Unicode.GetBytes("master"), True)
        w.CambioEntorno(7, Escritor.Intercalacion, New Byte() {}, False)
        w.CambioEntorno(2, Unicode.GetBytes("us_english"), New Byte() {}, True)
        ' LOGINACK
        Dim ack As New Escritor()
        ack.Byte1(1)
        ack.Raw(New Byte() {&H74, 0, 0, 4})
        ack.BVarchar("Microsoft SQL Server")
        ack.Raw(New Byte() {15, 0, 7, &HD0})
        w.Byte1(&HAD) : w.Int2(ack.Bytes().Length) : w.Raw(ack.Bytes())
        If pedido >= 512 AndAlso pedido <= 32767 Then tamPaquete = pedido
        w.CambioEntorno(4, Unicode.GetBytes(tamPaquete.ToString()), Unicode.GetBytes("4096"), True)
        w.Fin(&HFD, 0, 0, 0)
        Return w.Bytes()
    End Function

    ' ---- requests ----

    Private Shared Function SaltarCabeceras(d As Byte()) As Integer
        If d.Length >= 4 Then
            Dim total = BitConverter.ToInt32(d, 0)
            If total >= 4 AndAlso total <= d.Length AndAlso (total = 4 OrElse BitConverter.ToInt32(d, 4) <= total) Then Return total
        End If
        Return 0
    End Function

    Private Function Lote(d As Byte()) As Byte()
        Dim p = SaltarCabeceras(d)
        Dim texto = Unicode.GetString(d, p, d.Length - p)
        Dim w As New Escritor()
        Dim resultados = base.Ejecutar(texto, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
        EscribirResultados(w, resultados, &HFD)
        If resultados.Count = 0 OrElse resultados.Last.Mensaje IsNot Nothing Then w.Fin(&HFD, If(resultados.Count = 0, 0, 2), 0, 0)
        Return w.Bytes()
    End Function

    Private Function Rpc(d As Byte()) As Byte()
        Dim l As New Lector(d, SaltarCabeceras(d))
        Dim w As New Escritor()
        Do
            Dim nombre As String
            Dim largo = l.Int2()
            ' Only procedure id 10, sp_executesql, is known by number. sp_prepare, sp_execute and
            ' the other numbered procedures become "?" and get error 2812, as does any procedure
            ' called by name except sp_reset_connection.
            If largo = &HFFFF Then
                nombre = If(l.Int2() = 10, "sp_executesql", "?")
            Else
                nombre = l.Texto(largo)
            End If
            l.Int2()
            Dim valores As New List(Of Object)
            Dim parametros As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim fallo As String = Nothing
            Try
                While l.Pos < d.Length AndAlso d(l.Pos) <> &H80 AndAlso d(l.Pos) <> &HFF
                    Dim nomParam = l.Texto(l.Byte1())
                    ' The status byte is skipped, so output parameters never come back in a
                    ' RETURNVALUE token as they do from SQL Server.
                    l.Byte1()
                    Dim valor = l.Valor()
                    valores.Add(valor)
                    If valores.Count > 2 Then parametros(nomParam) = valor
                End While
            Catch ex As Exception
                fallo = ex.Message
            End Try
            Dim resultados As New List(Of Resultado)
            If fallo IsNot Nothing Then
                resultados.Add(New Resultado With {.Mensaje = "Parámetro RPC no soportado: " & fallo, .Numero = 8016})
            ElseIf nombre.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso valores.Count > 0 Then
                resultados = base.Ejecutar(CStr(valores(0)), parametros)
            ElseIf Not nombre.Equals("sp_reset_connection", StringComparison.OrdinalIgnoreCase) Then
                resultados.Add(New Resultado With {.Mensaje = "Procedimiento no soportado: " & nombre, .Numero = 2812})
            End If
            EscribirResultados(w, resultados, &HFF)
            Dim conError = resultados.Count > 0 AndAlso resultados.Last.Mensaje IsNot Nothing
            w.Byte1(&H79) : w.Int4(If(conError, 1, 0))
            Dim otra = l.Pos < d.Length
            If otra Then l.Byte1()
            otra = otra AndAlso l.Pos < d.Length
            w.Fin(&HFE, If(conError, 2, 0) Or If(otra, 1, 0), 0, 0)
            If Not otra Then Exit Do
        Loop
        Return w.Bytes()
    End Function

    Private Function Transaccion(d As Byte()) As Byte()
        Dim p = SaltarCabeceras(d)
        Dim pedido = BitConverter.ToUInt16(d, p)
        Dim w As New Escritor()
        Dim descriptor = BitConverter.GetBytes(1L)
        Dim sql As String = Nothing
        ' Only begin, commit and rollback run; a savepoint or any other request gets a plain DONE
        ' and changes nothing. The isolation level and the client's descriptor are never read, and
        ' every transaction gets descriptor 1.
        Select Case pedido
            Case 5 : sql = "BEGIN"
            Case 7 : sql = "COMMIT"
            Case 8 : sql = "ROLLBACK"
        End Select
        If sql IsNot Nothing Then
            Dim r = base.Ejecutar(sql, New Dictionary(Of String, Object))
            If r.Count > 0 AndAlso r(0).Mensaje IsNot Nothing Then
                EscribirResultados(w, r, &HFD)
                Return w.Bytes()
            End If
            If pedido = 5 Then
                w.CambioEntorno(8, descriptor, New Byte() {}, False)
            Else
                w.CambioEntorno(If(pedido = 7, 9, 10), New Byte() {}, descriptor, False)
            End If
        End If
        w.Fin(&HFD, 0, 0, 0)
        Return w.Bytes()
    End Function

    ' ---- results ----

    Private Sub EscribirResultados(w As Escritor, resultados As List(Of Resultado), fin As Byte)
        For i = 0 To resultados.Count - 1
            Dim r = resultados(i)
            Dim mas = If(fin = &HFF OrElse i < resultados.Count - 1, 1, 0)
            If r.Mensaje IsNot Nothing Then
                w.Errores(r.Numero, r.Mensaje, 1)
                If fin = &HFF Then w.Fin(&HFF, 2 Or 1, 0, 0)
                Exit For
            ElseIf r.Columnas IsNot Nothing Then
                w.Tabla(r)
                w.Fin(fin, mas Or &H10, &HC1, r.Filas.Count)
            ElseIf r.Afectadas >= 0 Then
                w.Fin(fin, mas Or &H10, r.Comando, r.Afectadas)
            Else
                w.Fin(fin, mas, r.Comando, 0)
            End If
        Next
    End Sub

    Private Function Fin(ficha As Byte, estado As Integer, comando As Integer, cuenta As Long) As Byte()
        Dim w As New Escritor()
        w.Fin(ficha, estado, comando, cuenta)
        Return w.Bytes()
    End Function

End Class

' Reads RPC parameter values.
Public Class Lector
    Private ReadOnly d As Byte()
    Public Pos As Integer

    Sub New(datos As Byte(), inicio As Integer)
        d = datos
        Pos = inicio
    End Sub

    Function Byte1() As Integer
        Pos += 1
        Return d(Pos - 1)
    End Function

    Function Int2() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(d, Pos - 2)
    End Function

    Function Int4() As Integer
        Pos += 4
        Return BitConverter.ToInt32(d, Pos - 4)
    End Function

    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(d, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Function Texto(caracteres As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(caracteres * 2))
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(d, Pos)
        Pos += 8
        If total = UInt64.MaxValue Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = Int4()
            If n = 0 Then Exit Do
            ms.Write(d, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Cadena(b As Byte(), unicodigo As Boolean) As Object
        If b Is Nothing Then Return DBNull.Value
        Return If(unicodigo, Encoding.Unicode.GetString(b), Encoding.GetEncoding(1252).GetString(b))
    End Function

    Function Valor() As Object
        Dim tipo = Byte1()
        Select Case tipo
            Case &H26, &H68, &H6D, &H6E, &H6F
                Byte1()
                Dim n = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Select Case tipo
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E
                        If n = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                    Case Else
                        If n = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
                End Select
            Case &H6A, &H6C
                Byte1()
                Byte1()
                Dim escala = Byte1()
                Dim n = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim signo = Byte1()
                Dim mag = Bytes(n - 1)
                Dim entero As New System.Numerics.BigInteger(mag.Concat(New Byte() {0}).ToArray())
                Dim v = CDec(entero.ToString()) / CDec(Math.Pow(10, escala))
                Return If(signo = 0, -v, v)
            Case &HE7, &HEF, &HA7, &HAF
                Dim maximo = Int2()
                ' The five collation bytes are skipped, so char and varchar text is always decoded
                ' as code page 1252, where SQL Server uses the collation's code page.
                Bytes(5)
                If maximo = &HFFFF Then Return Cadena(Plp(), tipo >= &HE7)
                Dim n = Int2()
                If n = &HFFFF Then Return DBNull.Value
                Return Cadena(Bytes(n), tipo >= &HE7)
            Case &H63, &H23
                Int4()
                Bytes(5)
                Dim n = Int4()
                If n = -1 Then Return DBNull.Value
                Return Cadena(Bytes(n), tipo = &H63)
            Case &H28
                Dim n = Byte1()
                If n = 0 Then Return DBNull.Value
                Return New Date(1, 1, 1).AddDays(Dias3(Bytes(3)))
            Case &H2A
                Dim escala = Byte1()
                Dim n = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Dim unidades As Long = 0
                For i = n - 4 To 0 Step -1
                    unidades = unidades * 256 + b(i)
                Next
                Dim ticks = CLng(unidades * Math.Pow(10, 7 - escala))
                Return New Date(1, 1, 1).AddDays(Dias3(b.Skip(n - 3).ToArray())).AddTicks(ticks)
            ' Types not handled here, such as uniqueidentifier, binary, time and datetimeoffset,
            ' end in this exception, and Rpc answers the call with error 8016 without running it.
            Case Else
                Throw New NotSupportedException("tipo 0x" & tipo.ToString("X2"))
        End Select
    End Function

    Private Shared Function Dias3(b As Byte()) As Integer
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function
End Class
