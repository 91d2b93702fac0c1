Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Consultas sobre la conexión de OdbConnection: FoxPro por OleDb en AdminPAQ, SQL Server en
''' los demás sistemas.
''' </summary>
Public Class CLSdevuelveDts

    ''' <summary>
    ''' La tabla se llama TBL1 cuando no se indica opción; con opción, como la primera palabra de tabla.
    ''' </summary>
    Public Function DevuelveDTS(campos As String, tabla As String, Optional condicion As String = "", Optional opcion As Integer = -1) As DataSet
        Dim dts As New DataSet
        Dim nombre As String = If(opcion = -1, "TBL1", tabla.Trim.Split(" "c)(0))
        Dim sql As String = "SELECT " & campos & " FROM " & tabla & " " & condicion
        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            Dim adaptador As New OleDbDataAdapter(sql, OdbConnection.ConexionOle)
            adaptador.Fill(dts, nombre)
        Else
            Using cn As SqlConnection = OdbConnection.getConnectionSQL()
                Dim adaptador As New SqlDataAdapter(sql, cn)
                adaptador.Fill(dts, nombre)
            End Using
        End If
        Return dts
    End Function

    ''' <summary>
    ''' El primer valor como texto: "" sin renglones y "NULL" para un nulo; con tipo "I" un nulo o la
    ''' falta de renglones dan "0", con tipo "D" (fecha o número) Nothing, que da la fecha vacía o 0.
    ''' </summary>
    Public Function DevuelveValor(campo As String, tabla As String, condicion As String, tipo As String) As Object
        Dim dt As DataTable = DevuelveDTS(campo, tabla, condicion).Tables(0)
        Dim numerico As Boolean = tipo = "I"
        If tipo = "D" AndAlso (dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0))) Then Return Nothing
        If dt.Rows.Count = 0 Then
            Return If(numerico, "0", "")
        End If
        If IsDBNull(dt.Rows(0)(0)) Then
            Return If(numerico, "0", "NULL")
        End If
        Return dt.Rows(0)(0).ToString()
    End Function

    ''' <summary>
    ''' The rows of a statement whose values go as parameters (OdbConnection.Comando).
    ''' </summary>
    Friend Function Consulta(sql As String, ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        Dim comando As IDbCommand = OdbConnection.Comando(sql, valores)
        Try
            If comando.Connection.State = ConnectionState.Closed Then comando.Connection.Open()
            dt.Load(comando.ExecuteReader())
        Finally
            If TypeOf comando Is SqlCommand Then comando.Connection.Dispose()
        End Try
        Return dt
    End Function

    Public Function DevuelveBand(campo As String, tabla As String, condicion As String) As Integer
        Return If(DevuelveDTS(campo, tabla, condicion).Tables(0).Rows.Count > 0, 1, 0)
    End Function

End Class
