Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Altas, bajas y cambios sobre la conexión de OdbConnection, y las bitácoras de seguimiento y
''' de reprogramación.
''' </summary>
Public Class ClsManttoTablas

    Public Function operacion(sql As String) As Integer
        Return Ejecuta(sql)
    End Function

    ''' <summary>
    ''' Deja el pedido (folio, tipo, serie, partida) en el estado dado y lo anota en la bitácora.
    ''' </summary>
    Public Sub mtoSeguimientoLog(folio As Object, estado As Integer, valor As Object, motivo As Object, texto As String, bandera1 As String, bandera2 As String, tipodoc As Object, serie As Object, partida As Object)
        Ejecuta("UPDATE seguimiento SET estado=@estado WHERE cfolio=@folio AND tipodoc=@tipodoc AND serie=@serie AND partida=@partida",
                estado, folio, tipodoc, serie, partida)
        Ejecuta("INSERT INTO seguimientolog (cfolio, estado, valor, motivo, texto, tipodoc, serie, partida, fecha) VALUES (@folio, @estado, @valor, @motivo, @texto, @tipodoc, @serie, @partida, @fecha)",
                folio, estado, valor, motivo, texto, tipodoc, serie, partida, Now)
    End Sub

    Public Sub mtoLog_Reprograma(usuario As String, lote As String, idprodu01 As Object, motivo As Object, opcion As Object, tmuerto As Double, loteref As String)
        Ejecuta("INSERT INTO log_reprograma (usuario, lote, idprodu01, motivo, opcion, tmuerto, loteref, fecha) VALUES (@usuario, @lote, @idprodu01, @motivo, @opcion, @tmuerto, @loteref, @fecha)",
                usuario, lote, idprodu01, motivo, opcion, tmuerto, loteref, Now)
    End Sub

    ''' <summary>
    ''' Los valores van como parámetros en el orden en que la sentencia nombra cada @parámetro.
    ''' </summary>
    Private Function Ejecuta(sql As String, ParamArray valores() As Object) As Integer
        Dim nombres As New List(Of String)
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(sql, "@\w+")
            If valores.Length > 0 AndAlso Not nombres.Contains(m.Value) Then nombres.Add(m.Value)
        Next
        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            Dim comando As New OleDbCommand(If(valores.Length > 0, System.Text.RegularExpressions.Regex.Replace(sql, "@\w+", "?"), sql), OdbConnection.ConexionOle)
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(If(valores.Length > 0, sql, ""), "@\w+")
                comando.Parameters.AddWithValue(m.Value, valores(nombres.IndexOf(m.Value)))
            Next
            If OdbConnection.ConexionOle.State = ConnectionState.Closed Then OdbConnection.ConexionOle.Open()
            Return comando.ExecuteNonQuery()
        End If
        Using cn As SqlConnection = OdbConnection.getConnectionSQL()
            Dim comando As New SqlCommand(sql, cn)
            For i As Integer = 0 To nombres.Count - 1
                comando.Parameters.AddWithValue(nombres(i), If(valores(i), DBNull.Value))
            Next
            cn.Open()
            Return comando.ExecuteNonQuery()
        End Using
    End Function

End Class
