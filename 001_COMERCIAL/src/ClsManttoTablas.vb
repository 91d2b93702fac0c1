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

    Friend Function Ejecuta(sql As String, ParamArray valores() As Object) As Integer
        Dim comando As IDbCommand = OdbConnection.Comando(sql, valores)
        Try
            If comando.Connection.State = ConnectionState.Closed Then comando.Connection.Open()
            Return comando.ExecuteNonQuery()
        Finally
            If TypeOf comando Is SqlCommand Then comando.Connection.Dispose()
        End Try
    End Function

End Class
