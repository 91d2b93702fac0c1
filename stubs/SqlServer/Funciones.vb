' Stand-in for SQL Server: the T-SQL functions the add-on uses, as SQLite functions, and the date text form.
Public Module Funciones

    Public Const FormatoFecha As String = "yyyy-MM-dd HH:mm:ss"
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Hora As String = "(?:[ T]+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?)?"
    Private ReadOnly FechaAmd As New Regex("^(\d{4})(?:([-/.])(\d{1,2})\2(\d{1,2})|(\d{2})(\d{2}))" & Hora & "$")
    Private ReadOnly FechaDma As New Regex("^(\d{1,2})([-/.])(\d{1,2})\2(\d{4})" & Hora & "$")
    Private ReadOnly Canonica As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}$")

    Function EsFechaCanonica(s As String) As Boolean
        Return Canonica.IsMatch(s)
    End Function

    Private Function Armar(a As Integer, m As Integer, d As Integer, g As GroupCollection, primero As Integer) As Date?
        Try
            Dim f As New Date(a, m, d)
            If g(primero).Success Then
                ' Fractional seconds matched by the pattern are dropped here, whereas SQL Server
                ' keeps milliseconds when reading such text as datetime.
                f = f.AddHours(CInt(g(primero).Value)).AddMinutes(CInt(g(primero + 1).Value))
                If g(primero + 2).Success Then f = f.AddSeconds(CInt(g(primero + 2).Value))
            End If
            If a < 1753 Then Return Nothing
            Return f
        Catch ex As ArgumentOutOfRangeException
            Return Nothing
        End Try
    End Function

    ' Year-first forms (yyyyMMdd, yyyy-MM-dd, yyyy/MM/dd, with optional time); day-first forms only when asked (style 103) or as last try.
    Function LeerFecha(texto As String, estilo As Integer, Optional soloAmd As Boolean = False) As Date?
        Dim s = texto.Trim()
        Dim m = FechaDma.Match(s)
        If m.Success AndAlso Not soloAmd AndAlso estilo <> 101 Then Return Armar(CInt(m.Groups(4).Value), CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), m.Groups, 5)
        If m.Success AndAlso estilo = 101 Then Return Armar(CInt(m.Groups(4).Value), CInt(m.Groups(1).Value), CInt(m.Groups(3).Value), m.Groups, 5)
        m = FechaAmd.Match(s)
        If Not m.Success Then Return Nothing
        If m.Groups(5).Success Then Return Armar(CInt(m.Groups(1).Value), CInt(m.Groups(5).Value), CInt(m.Groups(6).Value), m.Groups, 7)
        Return Armar(CInt(m.Groups(1).Value), CInt(m.Groups(3).Value), CInt(m.Groups(4).Value), m.Groups, 7)
    End Function

    Function ComoTexto(v As Object) As String
        ' Dates always become canonical text here, whereas SQL Server's default datetime-to-text
        ' conversion uses its month-name style.
        If TypeOf v Is Date Then Return CDate(v).ToString(FormatoFecha, Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        Return Convert.ToString(v, Inv)
    End Function

    Function ANumero(v As Object) As Double?
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        If TypeOf v Is String Then
            Dim d As Double
            If Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Return d
            Return Nothing
        End If
        Return Convert.ToDouble(v, Inv)
    End Function

    Function AFecha(v As Object, estilo As Integer) As Date?
        If TypeOf v Is String Then Return LeerFecha(CStr(v), estilo)
        Dim n = ANumero(v)
        If n Is Nothing Then Return Nothing
        Return New Date(1900, 1, 1).AddDays(n.Value)
    End Function

    Function NumeroATexto(v As Object, largo As Integer, decimales As Integer) As Object
        Dim n = ANumero(v)
        If n Is Nothing Then Return DBNull.Value
        For d = Math.Min(decimales, 16) To 0 Step -1
            Dim s = Math.Round(n.Value, d, MidpointRounding.AwayFromZero).ToString("F" & d, Inv)
            If s.Length <= largo Then Return s.PadLeft(largo)
        Next
        Return New String("*"c, largo)
    End Function

    Function Convertir(tipo As String, v As Object, estilo As Integer) As Object
        Dim t = tipo.Replace(" ", "").ToLowerInvariant()
        Dim nombre = Regex.Match(t, "^[a-z0-9_]+").Value
        Dim m = Regex.Match(t, "\((\d+)(?:,(\d+))?\)")
        Select Case nombre
            Case "int", "bigint", "smallint", "tinyint"
                Dim n = ANumero(v)
                If n Is Nothing Then Return DBNull.Value
                ' Text such as '1.5' and values beyond the int range convert here, whereas SQL
                ' Server raises a conversion or overflow error.
                Return CLng(Math.Truncate(n.Value))
            Case "bit"
                Dim n = ANumero(v)
                If n Is Nothing Then Return DBNull.Value
                ' The strings 'true' and 'false' give NULL here, whereas SQL Server converts them
                ' to 1 and 0.
                Return If(n.Value <> 0, 1L, 0L)
            Case "numeric", "decimal", "money", "smallmoney"
                Dim n = ANumero(v)
                If n Is Nothing Then Return DBNull.Value
                Dim escala = If(nombre.EndsWith("money"), 4, If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0))
                Dim r = Math.Round(n.Value, escala, MidpointRounding.AwayFromZero)
                If escala = 0 Then Return CLng(r)
                Return r
            Case "float", "real"
                Dim n = ANumero(v)
                If n Is Nothing Then Return DBNull.Value
                Return n.Value
            Case "date", "datetime", "smalldatetime", "datetime2"
                Dim f = AFecha(v, estilo)
                If f Is Nothing Then Return DBNull.Value
                Return If(nombre = "date", f.Value.Date, f.Value).ToString(FormatoFecha, Inv)
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext"
                Dim s = ComoTexto(v)
                If estilo <> 0 AndAlso EsFechaCanonica(s) Then
                    Dim formatos As New Dictionary(Of Integer, String) From {
                        {101, "MM/dd/yyyy"}, {103, "dd/MM/yyyy"}, {104, "dd.MM.yyyy"}, {105, "dd-MM-yyyy"},
                        {108, "HH:mm:ss"}, {112, "yyyyMMdd"}, {120, FormatoFecha}, {121, "yyyy-MM-dd HH:mm:ss.fff"}, {23, "yyyy-MM-dd"}}
                    If formatos.ContainsKey(estilo) Then s = Date.ParseExact(s, FormatoFecha, Inv).ToString(formatos(estilo), Inv)
                End If
                ' A length of max does not match the pattern and falls back to 30, whereas SQL
                ' Server leaves such text untruncated; char without a length is also not padded to
                ' 30 as SQL Server does.
                Dim largo = If(m.Success, CInt(m.Groups(1).Value), If(nombre.EndsWith("text"), Integer.MaxValue, 30))
                If s.Length > largo Then s = s.Substring(0, largo)
                If nombre.EndsWith("char") AndAlso Not nombre.EndsWith("varchar") AndAlso m.Success Then s = s.PadRight(largo)
                Return s
            Case Else
                Return v
        End Select
    End Function

End Module

Public MustInherit Class FuncionTsql
    Inherits SqliteFunction

    Protected MustOverride Function Calcular(a As Object()) As Object

    Public Overrides Function Invoke(args As Object()) As Object
        Try
            If args.Length > 0 AndAlso IsDBNull(args(0)) AndAlso Not TypeOf Me Is FnConvert AndAlso Not TypeOf Me Is FnIsNumeric Then Return DBNull.Value
            Return Calcular(args)
        Catch ex As Exception
            ' Any failure gives NULL here, whereas SQL Server raises an error.
            Return DBNull.Value
        End Try
    End Function
End Class

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetDate
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        ' Gives text to whole seconds, whereas SQL Server's GETDATE returns a datetime with
        ' milliseconds.
        Return Date.Now.ToString(FormatoFecha, CultureInfo.InvariantCulture)
    End Function
End Class

<SqliteFunction(Name:="STR", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnStr
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Return NumeroATexto(a(0), If(a.Length > 1, CInt(a(1)), 10), If(a.Length > 2, CInt(a(2)), 0))
    End Function
End Class

<SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Return CLng(ComoTexto(a(0)).TrimEnd(" "c).Length)
    End Function
End Class

<SqliteFunction(Name:="SUBSTRING", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnSubstring
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim s = ComoTexto(a(0))
        Dim inicio = CLng(a(1)), fin = CLng(a(1)) + CLng(a(2))
        inicio = Math.Max(inicio, 1)
        fin = Math.Min(fin, s.Length + 1)
        ' A negative length gives an empty string here, whereas SQL Server raises an invalid
        ' length error.
        If fin <= inicio Then Return ""
        Return s.Substring(CInt(inicio - 1), CInt(fin - inicio))
    End Function
End Class

<SqliteFunction(Name:="IZQUIERDA", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim s = ComoTexto(a(0))
        Return s.Substring(0, CInt(Math.Max(0, Math.Min(CLng(a(1)), s.Length))))
    End Function
End Class

<SqliteFunction(Name:="DERECHA", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim s = ComoTexto(a(0))
        Dim n = CInt(Math.Max(0, Math.Min(CLng(a(1)), s.Length)))
        Return s.Substring(s.Length - n)
    End Function
End Class

<SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnYear
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim f = AFecha(a(0), 0)
        Return If(f Is Nothing, DBNull.Value, CObj(CLng(f.Value.Year)))
    End Function
End Class

<SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnMonth
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim f = AFecha(a(0), 0)
        Return If(f Is Nothing, DBNull.Value, CObj(CLng(f.Value.Month)))
    End Function
End Class

<SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDay
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        Dim f = AFecha(a(0), 0)
        Return If(f Is Nothing, DBNull.Value, CObj(CLng(f.Value.Day)))
    End Function
End Class

<SqliteFunction(Name:="ISNUMERIC", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnIsNumeric
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        If IsDBNull(a(0)) Then Return 0L
        If Not TypeOf a(0) Is String Then Return 1L
        Dim d As Double
        Return If(Double.TryParse(CStr(a(0)).Trim(), NumberStyles.Any, CultureInfo.InvariantCulture, d), 1L, 0L)
    End Function
End Class

<SqliteFunction(Name:="CHARINDEX", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnCharIndex
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        If IsDBNull(a(1)) Then Return DBNull.Value
        Dim buscado = ComoTexto(a(0)), texto = ComoTexto(a(1))
        Dim inicio = If(a.Length > 2, Math.Max(1, CInt(a(2))), 1)
        If buscado = "" OrElse inicio > texto.Length Then Return 0L
        Return CLng(texto.IndexOf(buscado, inicio - 1, StringComparison.OrdinalIgnoreCase) + 1)
    End Function
End Class

<SqliteFunction(Name:="CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnConvert
    Inherits FuncionTsql
    Protected Overrides Function Calcular(a As Object()) As Object
        If IsDBNull(a(1)) Then Return DBNull.Value
        Return Convertir(CStr(a(0)), a(1), If(a.Length > 2 AndAlso Not IsDBNull(a(2)), CInt(a(2)), 0))
    End Function
End Class
