' Stand-in for SQL Server: answers TDS on 127.0.0.1 and keeps each database as a SQLite file.
Module Programa

    Public CarpetaDatos As String
    Public Esquemas As String()

    Function Ajuste(clave As String, variable As String, omision As String) As String
        Dim valor = If(variable Is Nothing, Nothing, Environment.GetEnvironmentVariable(variable))
        If String.IsNullOrEmpty(valor) Then valor = ConfigurationManager.AppSettings(clave)
        If String.IsNullOrEmpty(valor) Then valor = omision
        Return valor
    End Function

    Sub Main()
        Dim puerto = CInt(Ajuste("Puerto", "SQLSTANDIN_PORT", "1433"))
        CarpetaDatos = Path.GetFullPath(Ajuste("CarpetaDatos", "SQLSTANDIN_DATA", ".run/sql"))
        Esquemas = Ajuste("Esquemas", Nothing, "001_COMERCIAL/src/Esquema.sql;stubs/AdminPAQ/esquema_adm.sql") _
            .Split(";"c).Where(Function(s) s.Trim <> "").Select(Function(s) Path.GetFullPath(s.Trim)).ToArray()
        Directory.CreateDirectory(CarpetaDatos)
        BaseSqlite.RegistrarFunciones()

        Dim escucha As New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
        Console.WriteLine("SQL Server (stand-in) en 127.0.0.1:" & puerto & ", datos en " & CarpetaDatos)
        Do
            Dim cliente = escucha.AcceptTcpClient()
            cliente.NoDelay = True
            Dim hilo As New Thread(Sub() Call New ConexionTds(cliente).Atender())
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

End Module
