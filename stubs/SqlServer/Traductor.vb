' Stand-in for SQL Server: splits a T-SQL batch into statements and rewrites the T-SQL the add-on sends into SQLite.
Public Class Ficha
    Public Tipo As Char   ' e blank/comment, s string, q quoted name, n number, i word, o operator
    Public Texto As String

    Sub New(t As Char, x As String)
        Tipo = t
        Texto = x
    End Sub

    Function Palabra() As String
        Return If(Tipo = "i"c, Texto.ToUpperInvariant(), "")
    End Function
End Class

Public Module Traductor

    Private ReadOnly FuncionesTexto As String() = {"LTRIM", "RTRIM", "TRIM", "STR", "SUBSTRING", "SUBSTR", "IZQUIERDA", "DERECHA", "UPPER", "LOWER", "REPLACE", "CHAR", "NCHAR", "SPACE", "REPLICATE"}
    Private ReadOnly OpcionesConValor As String() = {"DATEFORMAT", "LANGUAGE", "DATEFIRST", "LOCK_TIMEOUT", "TEXTSIZE", "ROWCOUNT", "DEADLOCK_PRIORITY"}

    Function Fichas(sql As String) As List(Of Ficha)
        Dim r As New List(Of Ficha)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim j = i + 1
            Dim tipo = "o"c
            If Char.IsWhiteSpace(c) Then
                Do While j < n AndAlso Char.IsWhiteSpace(sql(j))
                    j += 1
                Loop
                tipo = "e"c
            ElseIf c = "-"c AndAlso j < n AndAlso sql(j) = "-"c Then
                j = sql.IndexOf(ControlChars.Lf, i)
                If j < 0 Then j = n
                tipo = "e"c
            ElseIf c = "/"c AndAlso j < n AndAlso sql(j) = "*"c Then
                j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                j = If(j < 0, n, j + 2)
                tipo = "e"c
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso sql(j) = "'"c) Then
                If c <> "'"c Then
                    i += 1
                    j = i + 1
                End If
                Do While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then
                            j += 2
                            Continue Do
                        End If
                        j += 1
                        Exit Do
                    End If
                    j += 1
                Loop
                tipo = "s"c
            ElseIf c = "["c OrElse c = """"c Then
                ' Bracketed and double-quoted names end at the first closing ] or quote, so a
                ' doubled ]] or "" inside them does not stand for one escaped character, as it
                ' does in SQL Server.
                j = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                j = If(j < 0, n, j + 1)
                tipo = "q"c
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < n AndAlso Char.IsDigit(sql(j))) Then
                Do While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse ("eE".IndexOf(sql(j)) >= 0 AndAlso j + 1 < n AndAlso Char.IsDigit(sql(j + 1))))
                    j += 1
                Loop
                ' T-SQL lets a word follow a number with no blank between (folio=0and …).
                If j < n AndAlso Char.IsLetter(sql(j)) Then
                    r.Add(New Ficha("n"c, sql.Substring(i, j - i)))
                    r.Add(New Ficha("e"c, " "))
                    i = j
                    Continue While
                End If
                tipo = "n"c
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Do While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".IndexOf(sql(j)) >= 0)
                    j += 1
                Loop
                tipo = "i"c
            ElseIf j < n AndAlso {"<=", ">=", "<>", "!=", "||", "!<", "!>"}.Contains(sql.Substring(i, 2)) Then
                j += 1
            End If
            r.Add(New Ficha(tipo, sql.Substring(i, j - i)))
            i = j
        End While
        Return r
    End Function

    Private Function Siguiente(t As List(Of Ficha), k As Integer) As Integer
        For x = k + 1 To t.Count - 1
            If t(x).Tipo <> "e"c Then Return x
        Next
        Return -1
    End Function

    Private Function Cierre(t As List(Of Ficha), abre As Integer) As Integer
        Dim prof = 0
        For x = abre To t.Count - 1
            If t(x).Texto = "(" Then prof += 1
            If t(x).Texto = ")" Then
                prof -= 1
                If prof = 0 Then Return x
            End If
        Next
        Return -1
    End Function

    Private Function PrimeraPalabra(t As List(Of Ficha)) As String
        Dim f = t.FirstOrDefault(Function(x) x.Tipo <> "e"c)
        Return If(f Is Nothing, "", f.Palabra())
    End Function

    ' Statements end at ';', a GO line, or where the next statement visibly starts (T-SQL needs no separator).
    Function Dividir(sql As String) As List(Of List(Of Ficha))
        Dim todas = Fichas(sql)
        Dim res As New List(Of List(Of Ficha))
        Dim actual As New List(Of Ficha)
        Dim cerrar = Sub()
                         If actual.Any(Function(x) x.Tipo <> "e"c) Then res.Add(actual)
                         actual = New List(Of Ficha)
                     End Sub
        Dim nivel = 0
        Dim k = 0
        While k < todas.Count
            Dim f = todas(k)
            Dim pal = f.Palabra()
            If nivel = 0 Then
                Dim previa = actual.LastOrDefault(Function(x) x.Tipo <> "e"c)
                Dim palPrevia = If(previa Is Nothing, "", previa.Palabra())
                Dim primera = PrimeraPalabra(actual)
                If f.Texto = ";" OrElse (pal = "GO" AndAlso (k = 0 OrElse todas(k - 1).Texto.Contains(ControlChars.Lf))) Then
                    cerrar()
                    k += 1
                    Continue While
                End If
                Dim corta = False
                Select Case pal
                    Case "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "TRUNCATE"
                        corta = Not {"ON", "FOR", "OF", "INSTEAD", "AFTER", ","}.Contains(If(previa Is Nothing, "", previa.Texto.ToUpperInvariant()))
                    Case "SELECT"
                        corta = Not {"INSERT", "CREATE", "WITH"}.Contains(primera) AndAlso Not {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS"}.Contains(palPrevia)
                    Case "SET"
                        corta = primera <> "UPDATE" OrElse actual.Skip(1).Any(Function(x) x.Palabra() = "SET")
                End Select
                If corta Then cerrar()
                If pal = "SET" AndAlso corta Then
                    k = SaltarSet(todas, k)
                    Continue While
                End If
            End If
            If f.Texto = "(" Then nivel += 1
            If f.Texto = ")" Then nivel -= 1
            actual.Add(f)
            k += 1
        End While
        cerrar()
        Return res
    End Function

    ' SET options (IDENTITY_INSERT, NOCOUNT, DATEFORMAT, ...) do nothing here.
    Private Function SaltarSet(t As List(Of Ficha), k As Integer) As Integer
        Dim x = Siguiente(t, k)
        If x < 0 Then Return t.Count
        Dim opcion = t(x).Palabra()
        If OpcionesConValor.Contains(opcion) Then
            x = Siguiente(t, x)
            Return If(x < 0, t.Count, x + 1)
        End If
        If opcion = "TRANSACTION" Then
            x = Siguiente(t, Siguiente(t, x))
            x = Siguiente(t, x)
            If x >= 0 AndAlso {"READ", "REPEATABLE"}.Contains(t(x).Palabra()) Then x = Siguiente(t, x)
            Return If(x < 0, t.Count, x + 1)
        End If
        Do While x >= 0
            If t(x).Palabra() = "ON" OrElse t(x).Palabra() = "OFF" OrElse t(x).Texto = ";" Then Return x + 1
            x = Siguiente(t, x)
        Loop
        Return t.Count
    End Function

    ' tipoDe: 1 for a text column or parameter, 2 for a numeric one, 0 when unknown.
    Function Traducir(fichas As List(Of Ficha), tipoDe As Func(Of String, Integer)) As String
        Dim esTexto = Function(x As String) tipoDe(x) = 1
        ' 1: ISNULL, CONVERT(type, ...), CAST(x AS type), date literals
        Dim t As New List(Of Ficha)
        Dim saltar As New HashSet(Of Integer)
        For k = 0 To fichas.Count - 1
            If saltar.Contains(k) Then Continue For
            Dim f = fichas(k)
            Dim abre = Siguiente(fichas, k)
            If f.Tipo = "i"c AndAlso abre >= 0 AndAlso fichas(abre).Texto = "(" Then
                Select Case f.Palabra()
                    Case "ISNULL"
                        ' ISNULL becomes SQLite's IFNULL, which returns the chosen argument with
                        ' its own type, whereas SQL Server's ISNULL converts the replacement to
                        ' the type of the first argument.
                        f = New Ficha("i"c, "IFNULL")
                    Case "LEFT"
                        f = New Ficha("i"c, "IZQUIERDA")
                    Case "RIGHT"
                        f = New Ficha("i"c, "DERECHA")
                    Case "CONVERT"
                        Dim prof = 0, c = abre + 1, tipo = ""
                        Do While c < fichas.Count
                            If fichas(c).Texto = "(" Then prof += 1
                            If fichas(c).Texto = ")" Then prof -= 1
                            If prof < 0 OrElse (prof = 0 AndAlso fichas(c).Texto = ",") Then Exit Do
                            tipo &= fichas(c).Texto
                            saltar.Add(c)
                            c += 1
                        Loop
                        t.Add(f) : t.Add(New Ficha("o"c, "(")) : t.Add(New Ficha("s"c, "'" & tipo.Trim().Replace("'", "") & "'"))
                        saltar.Add(abre)
                        Continue For
                    Case "CAST"
                        Dim fin = Cierre(fichas, abre), como = -1, prof = 0
                        For c = abre + 1 To fin - 1
                            If fichas(c).Texto = "(" Then prof += 1
                            If fichas(c).Texto = ")" Then prof -= 1
                            If prof = 0 AndAlso fichas(c).Palabra() = "AS" Then como = c
                        Next
                        If como > 0 Then
                            Dim tipo = String.Concat(fichas.Skip(como + 1).Take(fin - como - 1).Select(Function(x) x.Texto)).Trim()
                            For c = como To fin - 1
                                saltar.Add(c)
                            Next
                            saltar.Add(abre)
                            t.Add(New Ficha("i"c, "CONVERT")) : t.Add(New Ficha("o"c, "(")) : t.Add(New Ficha("s"c, "'" & tipo & "'")) : t.Add(New Ficha("o"c, ","))
                            Continue For
                        End If
                End Select
            End If
            If f.Tipo = "i"c AndAlso f.Texto.StartsWith("@") AndAlso Not f.Texto.StartsWith("@@") Then f = New Ficha("i"c, f.Texto.ToLowerInvariant())
            If f.Tipo = "s"c Then
                Dim contenido = f.Texto.Substring(1, f.Texto.Length - 2)
                Dim fecha = Funciones.LeerFecha(contenido, 0, True)
                If fecha IsNot Nothing Then f = New Ficha("s"c, "'" & fecha.Value.ToString(FormatoFecha, CultureInfo.InvariantCulture) & "'")
            End If
            t.Add(f)
        Next

        ' 2: TOP n -> LIMIT n; + between texts -> ||
        Dim s = Enumerable.Range(0, t.Count).Where(Function(x) t(x).Tipo <> "e"c).ToList()
        Dim pendientes As New Dictionary(Of Integer, String)
        Dim nivel = 0
        For p = 0 To s.Count - 1
            Dim f = t(s(p))
            If f.Palabra() = "TOP" AndAlso p > 0 AndAlso {"SELECT", "DISTINCT", "ALL"}.Contains(t(s(p - 1)).Palabra()) AndAlso p + 1 < s.Count Then
                Dim n = t(s(p + 1))
                If n.Tipo = "n"c Then
                    ' At the outer level the LIMIT is appended to the end of the whole statement,
                    ' so after a UNION it limits the combined rows, whereas SQL Server applies TOP
                    ' only to the SELECT that carries it.
                    pendientes(nivel) = n.Texto
                    f.Texto = "" : n.Texto = ""
                ElseIf n.Texto = "(" AndAlso p + 3 < s.Count AndAlso t(s(p + 3)).Texto = ")" Then
                    pendientes(nivel) = t(s(p + 2)).Texto
                    f.Texto = "" : n.Texto = "" : t(s(p + 2)).Texto = "" : t(s(p + 3)).Texto = ""
                End If
            ElseIf f.Texto = "(" Then
                nivel += 1
            ElseIf f.Texto = ")" Then
                If pendientes.ContainsKey(nivel) Then
                    f.Texto = " LIMIT " & pendientes(nivel) & ")"
                    pendientes.Remove(nivel)
                End If
                nivel -= 1
            ElseIf f.Texto = "+" Then
                ' When neither side is recognised as text, + stays as is and SQLite adds the
                ' operands as numbers, where SQL Server would concatenate two string values.
                If (OperandoTexto(t, s, p - 1, True, esTexto) AndAlso Not OperandoNumero(t, s, p + 1, tipoDe)) OrElse
                   (OperandoTexto(t, s, p + 1, False, esTexto) AndAlso Not OperandoNumero(t, s, p - 1, tipoDe)) Then f.Texto = "||"
            End If
        Next
        Dim sql = String.Concat(t.Select(Function(x) x.Texto))
        If pendientes.ContainsKey(0) Then sql &= " LIMIT " & pendientes(0)

        ' 3: CREATE TABLE with SQL Server types
        If PrimeraPalabra(t) = "CREATE" AndAlso Regex.IsMatch(sql, "^\s*CREATE\s+TABLE\b", RegexOptions.IgnoreCase) Then
            ' The IDENTITY seed and increment are dropped: SQLite's AUTOINCREMENT numbers from 1
            ' upward by 1, while SQL Server starts at the seed and steps by the increment.
            sql = Regex.Replace(sql, "\b(?:BIG)?INT(?:EGER)?\s+IDENTITY\s*(?:\(\s*\d+\s*,\s*\d+\s*\))?(?:\s+NOT\s+NULL)?(?:\s+PRIMARY\s+KEY)?(?:\s+(?:NON)?CLUSTERED)?",
                                "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\(\s*MAX\s*\)", "", RegexOptions.IgnoreCase)
            ' SQLite does not enforce the declared lengths kept here, and NOCASE folds only ASCII
            ' letters, so over-long values are stored whole and accented letters compare by case,
            ' unlike SQL Server, which rejects over-long values by default and whose
            ' case-insensitive collations fold accented letters too.
            sql = Regex.Replace(sql, "\b(N?VARCHAR|N?CHAR|N?TEXT)\b(\s*\(\s*\d+\s*\))?", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
        End If
        Return sql
    End Function

    ' An operand of + is text when it is a string, a text column or parameter, or a call that gives text.
    Private Function OperandoTexto(t As List(Of Ficha), s As List(Of Integer), q As Integer, atras As Boolean, esTexto As Func(Of String, Boolean)) As Boolean
        If q < 0 OrElse q >= s.Count Then Return False
        Dim f = t(s(q))
        If f.Tipo = "s"c Then Return True
        If atras Then
            If f.Texto.EndsWith(")") Then
                Dim prof = 0, a = q
                Do While a >= 0
                    Dim x = t(s(a)).Texto
                    If x.EndsWith(")") Then prof += 1
                    If x = "(" Then prof -= 1
                    If prof = 0 Then Exit Do
                    a -= 1
                Loop
                If a < 0 Then Return False
                Return GrupoTexto(t, s, If(a > 0, t(s(a - 1)).Palabra(), ""), a + 1, q - 1, esTexto)
            End If
            Return (f.Tipo = "i"c OrElse f.Tipo = "q"c) AndAlso esTexto(f.Texto)
        End If
        If f.Texto = "(" Then Return GrupoTexto(t, s, "", q + 1, Cerrar(t, s, q) - 1, esTexto)
        If f.Tipo = "i"c AndAlso q + 1 < s.Count AndAlso t(s(q + 1)).Texto = "(" Then
            Return GrupoTexto(t, s, f.Palabra(), q + 2, Cerrar(t, s, q + 1) - 1, esTexto)
        End If
        Do While q + 2 < s.Count AndAlso t(s(q + 1)).Texto = "."
            q += 2
        Loop
        f = t(s(q))
        Return (f.Tipo = "i"c OrElse f.Tipo = "q"c) AndAlso esTexto(f.Texto)
    End Function

    ' In T-SQL text + number is an addition.
    Private Function OperandoNumero(t As List(Of Ficha), s As List(Of Integer), q As Integer, tipoDe As Func(Of String, Integer)) As Boolean
        If q < 0 OrElse q >= s.Count Then Return False
        Do While q + 2 < s.Count AndAlso t(s(q + 1)).Texto = "."
            q += 2
        Loop
        Dim f = t(s(q))
        Return f.Tipo = "n"c OrElse ((f.Tipo = "i"c OrElse f.Tipo = "q"c) AndAlso tipoDe(f.Texto) = 2)
    End Function

    Private Function Cerrar(t As List(Of Ficha), s As List(Of Integer), q As Integer) As Integer
        Dim prof = 0
        For x = q To s.Count - 1
            If t(s(x)).Texto = "(" Then prof += 1
            If t(s(x)).Texto.EndsWith(")") Then prof -= 1
            If prof = 0 Then Return x
        Next
        Return s.Count
    End Function

    Private Function GrupoTexto(t As List(Of Ficha), s As List(Of Integer), funcion As String, desde As Integer, hasta As Integer, esTexto As Func(Of String, Boolean)) As Boolean
        If FuncionesTexto.Contains(funcion) Then Return True
        Dim dentro = Enumerable.Range(desde, Math.Max(0, hasta - desde + 1)).Select(Function(x) t(s(x))).ToList()
        If funcion = "CONVERT" Then
            Return dentro.Count > 0 AndAlso dentro(0).Tipo = "s"c AndAlso Regex.IsMatch(dentro(0).Texto, "^'\s*n?(var)?char|^'\s*n?text", RegexOptions.IgnoreCase)
        End If
        If funcion = "" OrElse funcion = "IFNULL" OrElse funcion = "COALESCE" Then
            Return dentro.Any(Function(x) x.Tipo = "s"c OrElse x.Texto = "||" OrElse ((x.Tipo = "i"c OrElse x.Tipo = "q"c) AndAlso esTexto(x.Texto)))
        End If
        Return False
    End Function

End Module
