' Stand-in for the remote ServidorPRINOVIO data service: the same contract over plain HTTP on loopback, run on the SQL Server stand-in.
Public Class Servicio
    Implements IServicioPRINOVIO

    Public Function Operacion(ByVal request As OperacionRequest) As OperacionResponse Implements IServicioPRINOVIO.Operacion
        Return New OperacionResponse(Ejecuta(request.cadena, request.operacion))
    End Function

    Public Function DevuelveDTS(ByVal request As DevuelveDTSRequest) As DevuelveDTSResponse Implements IServicioPRINOVIO.DevuelveDTS
        Return New DevuelveDTSResponse(Ejecuta(request.cadena, "SELECT " & request.campos & " FROM " & request.tabla & " " & request.condicion))
    End Function

    Private Shared Function Ejecuta(ByVal cadena As String, ByVal sql As String) As DataPRINOVIO
        Dim tabla As New DataPRINOVIO()
        Try
            Using cn As New SqlConnection("Data Source=127.0.0.1," & Programa.Valor("SQLSTANDIN_PORT", "puertoSql", "1433") & ";Initial Catalog=" & cadena & ";User ID=sa;Password=x")
                Using da As New SqlDataAdapter(sql, cn)
                    da.Fill(tabla)
                End Using
            End Using
        Catch ex As SqlException
            Dim err As New ServidorPRINOVIO.ErrorPRINOVIO()
            err.Mensaje = ex.Message
            err.titulo = "Error en la base de datos"
            Throw New FaultException(Of ServidorPRINOVIO.ErrorPRINOVIO)(err, ex.Message)
        End Try
        Return tabla
    End Function
End Class

Module Programa
    Function Valor(ByVal variable As String, ByVal clave As String, ByVal omision As String) As String
        Dim v = Environment.GetEnvironmentVariable(variable)
        If String.IsNullOrEmpty(v) Then v = System.Configuration.ConfigurationManager.AppSettings(clave)
        If String.IsNullOrEmpty(v) Then v = omision
        Return v
    End Function

    Sub Main()
        Dim direccion As New Uri("http://127.0.0.1:" & Valor("PRINOVIO_PORT", "puerto", "8733") & "/ServicioPRINOVIO.svc")
        Dim host As New ServiceHost(GetType(Servicio), direccion)
        Dim enlace As New BasicHttpBinding()
        enlace.HostNameComparisonMode = HostNameComparisonMode.Exact
        host.AddServiceEndpoint(GetType(IServicioPRINOVIO), enlace, "")
        host.Open()
        Console.WriteLine("ServicioPRINOVIO en " & direccion.ToString())
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
