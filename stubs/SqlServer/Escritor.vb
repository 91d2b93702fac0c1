' Stand-in for SQL Server: writes TDS tokens (ENVCHANGE, ERROR, DONE, COLMETADATA, ROW).
Public Class Resultado
    Public Columnas As List(Of String)
    Public Declarados As List(Of String)
    Public Filas As List(Of Object())
    Public Afectadas As Integer = -1
    Public Comando As Integer
    Public Mensaje As String
    Public Numero As Integer
End Class

Public Class Escritor

    ''' <summary>
    ''' Every text column carries these same collation bytes, whereas SQL Server sends the collation
    ''' of each column.
    ''' </summary>
    Public Shared ReadOnly Intercalacion As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly ms As New MemoryStream()

    Function Bytes() As Byte()
        Return ms.ToArray()
    End Function

    Sub Byte1(b As Integer)
        ms.WriteByte(CByte(b And &HFF))
    End Sub

    Sub Int2(v As Integer)
        Raw(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub

    Sub Int4(v As Integer)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Sub Int8(v As Long)
        Raw(BitConverter.GetBytes(v))
    End Sub

    Sub Raw(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub

    Sub BVarchar(s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        Byte1(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub UsVarchar(s As String)
        Int2(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub CambioEntorno(tipo As Integer, nuevo As Byte(), viejo As Byte(), esTexto As Boolean)
        Dim div = If(esTexto, 2, 1)
        Byte1(&HE3)
        Int2(3 + nuevo.Length + viejo.Length)
        Byte1(tipo)
        Byte1(nuevo.Length \ div) : Raw(nuevo)
        Byte1(viejo.Length \ div) : Raw(viejo)
    End Sub

    Sub Fin(ficha As Integer, estado As Integer, comando As Integer, cuenta As Long)
        Byte1(ficha)
        Int2(estado)
        Int2(comando)
        Int8(cuenta)
    End Sub

    Sub Errores(numero As Integer, mensaje As String, linea As Integer)
        Dim w As New Escritor()
        w.Int4(numero)
        ' Error state and class are fixed at 1 and 16, the server name is fixed text and the
        ' procedure name is empty, whereas SQL Server reports the real values for each error.
        w.Byte1(1)
        w.Byte1(16)
        w.UsVarchar(mensaje)
        w.BVarchar("SQLSTANDIN")
        w.BVarchar("")
        w.Int4(linea)
        Byte1(&HAA)
        Int2(w.Bytes().Length)
        Raw(w.Bytes())
    End Sub

    ' ---- result sets ----

    Private Shared Function ClaseDeclarada(decl As String) As String
        Dim t = If(decl, "").Trim().ToUpperInvariant()
        If t = "" Then Return ""
        If t.Contains("INT") Then Return If(t.StartsWith("BIGINT"), "I8", "I4")
        If t.StartsWith("BIT") OrElse t.StartsWith("BOOL") Then Return "BIT"
        If t.StartsWith("DEC") OrElse t.StartsWith("NUMERIC") OrElse t.Contains("MONEY") Then Return "DEC"
        If t.StartsWith("FLOAT") OrElse t.StartsWith("REAL") OrElse t.StartsWith("DOUBLE") Then Return "FLT"
        If t.StartsWith("DATE") OrElse t.Contains("DATETIME") Then Return "DT"
        Return "NV"
    End Function

    Private Shared Function ClasePorValores(valores As IEnumerable(Of Object)) As String
        Dim hay = valores.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
        If hay.Count = 0 Then Return "NV"
        If hay.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Boolean) Then
            Return If(hay.All(Function(v) Convert.ToInt64(v) >= Integer.MinValue AndAlso Convert.ToInt64(v) <= Integer.MaxValue), "I4", "I8")
        End If
        If hay.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal) Then Return "DEC"
        If hay.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single) Then Return "FLT"
        If hay.All(Function(v) TypeOf v Is Date OrElse (TypeOf v Is String AndAlso Funciones.EsFechaCanonica(CStr(v)))) Then Return "DT"
        Return "NV"
    End Function

    Private Shared Function Convertir(clase As String, v As Object) As Object
        Select Case clase
            Case "I4", "I8"
                If TypeOf v Is String Then Return Long.Parse(CStr(v).Trim(), Inv)
                If TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CLng(Math.Truncate(Convert.ToDouble(v)))
                Return Convert.ToInt64(v)
            Case "BIT"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim().ToLowerInvariant()
                    If s = "true" Then Return True
                    If s = "false" Then Return False
                    Return Double.Parse(s, Inv) <> 0
                End If
                Return Convert.ToDouble(v) <> 0
            Case "DEC"
                Return Convert.ToDecimal(v, Inv)
            Case "FLT"
                Return Convert.ToDouble(v, Inv)
            Case "DT"
                If TypeOf v Is Date Then Return v
                Dim f = Funciones.LeerFecha(Convert.ToString(v, Inv), 0)
                If f Is Nothing Then Throw New FormatException()
                Return f.Value
            Case Else
                Return Funciones.ComoTexto(v)
        End Select
    End Function

    Sub Tabla(r As Resultado)
        Dim n = r.Columnas.Count
        Dim clases(n - 1) As String
        Dim precision(n - 1) As Integer
        Dim escala(n - 1) As Integer
        Dim valores = r.Filas.Select(Function(f) CType(f.Clone(), Object())).ToList()
        For c = 0 To n - 1
            Dim col = c
            Dim clase = ClaseDeclarada(r.Declarados(c))
            If clase = "" Then clase = ClasePorValores(valores.Select(Function(f) f(col)))
            precision(c) = 38 : escala(c) = 10
            If clase = "DEC" Then
                Dim m = Regex.Match(If(r.Declarados(c), ""), "\(\s*(\d+)\s*(?:,\s*(\d+)\s*)?\)")
                If m.Success Then
                    precision(c) = Math.Min(38, CInt(m.Groups(1).Value))
                    escala(c) = If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
                ElseIf If(r.Declarados(c), "").ToUpperInvariant().Contains("MONEY") Then
                    precision(c) = 19 : escala(c) = 4
                ElseIf r.Declarados(c) <> "" Then
                    precision(c) = 18 : escala(c) = 0
                End If
            End If
            Dim ok = True
            For Each f In valores
                If f(c) Is Nothing OrElse IsDBNull(f(c)) Then f(c) = DBNull.Value : Continue For
                Try
                    f(c) = Convertir(clase, f(c))
                    If clase = "I4" AndAlso (CLng(f(c)) > Integer.MaxValue OrElse CLng(f(c)) < Integer.MinValue) Then clase = "I8"
                    If clase = "DEC" Then
                        Dim d = Math.Round(CDec(f(c)), escala(c), MidpointRounding.AwayFromZero)
                        Dim digitos = Math.Abs(d).ToString("F" & escala(c), Inv).Replace(".", "").TrimStart("0"c).Length
                        If digitos > precision(c) Then precision(c) = Math.Min(38, digitos)
                    End If
                    If clase = "NV" AndAlso CStr(f(c)).Length > 4000 Then clase = "NVMAX"
                Catch ex As Exception
                    ok = False
                    Exit For
                End Try
            Next
            If Not ok Then
                clase = "NV"
                For k = 0 To valores.Count - 1
                    Dim o = r.Filas(k)(c)
                    valores(k)(c) = If(o Is Nothing OrElse IsDBNull(o), DBNull.Value, Funciones.ComoTexto(o))
                    If Not IsDBNull(valores(k)(c)) AndAlso CStr(valores(k)(c)).Length > 4000 Then clase = "NVMAX"
                Next
            End If
            clases(c) = clase
        Next

        Byte1(&H81)
        Int2(n)
        For c = 0 To n - 1
            Int4(0)
            ' Every column is flagged nullable with user type 0, whereas SQL Server sets these
            ' from the column definition.
            Int2(1)
            Select Case clases(c)
                Case "I4" : Byte1(&H26) : Byte1(4)
                Case "I8" : Byte1(&H26) : Byte1(8)
                Case "BIT" : Byte1(&H68) : Byte1(1)
                ' Decimal columns always use the 17-byte maximum length, whereas SQL Server sizes
                ' them by precision.
                Case "DEC" : Byte1(&H6A) : Byte1(17) : Byte1(precision(c)) : Byte1(escala(c))
                Case "FLT" : Byte1(&H6D) : Byte1(8)
                Case "DT" : Byte1(&H6F) : Byte1(8)
                ' Text columns always report 8000 bytes, not the declared length SQL Server would
                ' send.
                Case "NV" : Byte1(&HE7) : Int2(8000) : Raw(Intercalacion)
                Case Else : Byte1(&HE7) : Int2(&HFFFF) : Raw(Intercalacion)
            End Select
            Dim nombre = r.Columnas(c)
            BVarchar(If(nombre.Length > 128, nombre.Substring(0, 128), nombre))
        Next

        For Each f In valores
            Byte1(&HD1)
            For c = 0 To n - 1
                Dim v = f(c)
                Dim nulo = IsDBNull(v)
                Select Case clases(c)
                    Case "I4" : If nulo Then Byte1(0) Else Byte1(4) : Int4(CInt(v))
                    Case "I8" : If nulo Then Byte1(0) Else Byte1(8) : Int8(CLng(v))
                    Case "BIT" : If nulo Then Byte1(0) Else Byte1(1) : Byte1(If(CBool(v), 1, 0))
                    Case "FLT" : If nulo Then Byte1(0) Else Byte1(8) : Raw(BitConverter.GetBytes(CDbl(v)))
                    Case "DEC"
                        If nulo Then
                            Byte1(0)
                        Else
                            Dim d = Math.Round(CDec(v), escala(c), MidpointRounding.AwayFromZero)
                            Dim entero = System.Numerics.BigInteger.Parse(Math.Abs(d).ToString("F" & escala(c), Inv).Replace(".", ""), Inv)
                            Dim b(15) As Byte
                            Dim eb = entero.ToByteArray()
                            Array.Copy(eb, b, Math.Min(16, eb.Length))
                            Byte1(17) : Byte1(If(d < 0, 0, 1)) : Raw(b)
                        End If
                    Case "DT"
                        If nulo Then
                            Byte1(0)
                        Else
                            Dim fecha = CDate(v)
                            Dim dias = (fecha.Date - New Date(1900, 1, 1)).Days
                            Dim t = CLng(Math.Round(fecha.TimeOfDay.Ticks / 10000000.0 * 300))
                            If t >= 25920000 Then dias += 1 : t = 0
                            Byte1(8) : Int4(dias) : Int4(CInt(t))
                        End If
                    Case "NV"
                        If nulo Then
                            Int2(&HFFFF)
                        Else
                            Dim b = Encoding.Unicode.GetBytes(CStr(v))
                            Int2(b.Length) : Raw(b)
                        End If
                    Case Else
                        If nulo Then
                            Int8(-1)
                        Else
                            Dim b = Encoding.Unicode.GetBytes(CStr(v))
                            Int8(b.Length)
                            If b.Length > 0 Then Int4(b.Length) : Raw(b)
                            Int4(0)
                        End If
                End Select
            Next
        Next
    End Sub

End Class
