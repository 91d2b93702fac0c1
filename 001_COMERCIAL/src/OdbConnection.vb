Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Conexión y valores compartidos entre las formas. En modo AdminPAQ los datos son tablas FoxPro
''' (OleDb); en modo SQL Server son la base de datos sBaseDatos del servidor que la librería de
''' licencias indicó en conexion.
''' </summary>
Public Module OdbConnection

    Public conexion As New Librerias.semdesh
    Public sTipoSistema As String = ""
    Public sBaseDatos As String = ""
    Public sUsuario As String = ""
    Public sTipo As String = ""
    Public sFecha As String = ""
    Public sTextoF3 As String = ""
    Public GCampo1 As String = ""
    Public GCampo2 As String = ""
    Public GCampo3 As String = ""
    Public Gtabla As String = ""
    Public GCondicion As String = ""
    Public iIdEmpresa As Integer
    Public iIdMov As Integer
    Public iDecimalesUnidades As Integer = 2
    Public lstCaracteristicas As New List(Of String)
    Public StrRutaDatos2 As String = ""
    Public SQLConnection As SqlConnection
    Public ConexionOle As OleDbConnection

    ''' <summary>
    ''' Apunta los ayudantes a la ruta: en AdminPAQ devuelve la conexión OleDb a la carpeta de datos;
    ''' en SQL Server la ruta es el nombre de la base de datos y no se crea ningún objeto OleDb.
    ''' </summary>
    Public Function CreaConnection(ruta As String, tipo As String) As OleDbConnection
        If tipo = "AdminPAQ" Then
            ConexionOle = New OleDbConnection("Provider=VFPOLEDB.1;Data Source=" & ruta)
            Return ConexionOle
        End If
        sBaseDatos = ruta
        SQLConnection = Nothing
        Return Nothing
    End Function

    ''' <summary>
    ''' A command on the connection of the system type, with the values as parameters in the order the
    ''' statement first names each @parameter; without values the statement goes as written.
    ''' </summary>
    Friend Function Comando(sql As String, valores() As Object) As IDbCommand
        Dim usos As List(Of String) = System.Text.RegularExpressions.Regex.Matches(If(valores.Length > 0, sql, ""), "@\w+").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Value).ToList()
        Dim nombres As List(Of String) = usos.Distinct().ToList()
        If sTipoSistema = "AdminPAQ" Then
            Dim ole As New OleDbCommand(If(valores.Length > 0, System.Text.RegularExpressions.Regex.Replace(sql, "@\w+", "?"), sql), ConexionOle)
            For Each nombre As String In usos
                ole.Parameters.AddWithValue(nombre, valores(nombres.IndexOf(nombre)))
            Next
            Return ole
        End If
        Dim comandoSQL As New SqlCommand(sql, getConnectionSQL())
        For i As Integer = 0 To nombres.Count - 1
            comandoSQL.Parameters.AddWithValue(nombres(i), If(valores(i), DBNull.Value))
        Next
        Return comandoSQL
    End Function

    Public Function getConnectionSQL() As SqlConnection
        Dim cadena As New SqlConnectionStringBuilder(My.Settings.CadenaSQL)
        cadena.DataSource = conexion.Servidor & "," & My.Settings.PuertoSQL
        cadena.InitialCatalog = sBaseDatos
        Return New SqlConnection(cadena.ConnectionString)
    End Function

End Module
