' Starts the program behind its license check and seeds two concepts of type 9101. The service
' client then reads them back and updates one, and the update is checked with a direct read
' through CLSdevuelveDts. Finally it sends a statement against a missing table, which must come
' back as a typed fault that carries the service's error detail.
Imports System.ServiceModel

''' <summary>
''' The README's example of the remote data service client: the program's client against the
''' stand-in service, which works on the SQL Server stand-in.
''' </summary>
Public Class PruebasServicio

    <Fact>
    Public Sub ElClienteLeeCambiaYRecibeElErrorDelServicio()
        IniciarDetrasDeLicencia()
        Dim mantto As New ClsManttoTablas
        ' Deleting first makes every run start with exactly the two rows inserted next.
        mantto.operacion("DELETE FROM tblconceptostk WHERE ctipodoc=9101")
        mantto.operacion("INSERT INTO tblconceptostk (ident, clave, descrip, ctipodoc) VALUES (1, 'A', 'Ana', 9101), (2, 'B', 'Luis', 9101)")

        Dim cliente As New ServicioPRINOVIOClient()
        Dim tabla As DataPRINOVIO = cliente.DevuelveDTS(COMERCIAL.My.MySettings.Default.RutaEmpresa, "ident, descrip", "tblconceptostk", "WHERE ctipodoc=9101 ORDER BY ident")
        Assert.Equal({"Ana", "Luis"}, tabla.AsEnumerable().Select(Function(r) r("descrip").ToString.Trim))

        cliente.Operacion(COMERCIAL.My.MySettings.Default.RutaEmpresa, "UPDATE tblconceptostk SET descrip='Cambiado' WHERE ctipodoc=9101 AND ident=1")
        Assert.Equal("Cambiado", New CLSdevuelveDts().DevuelveValor("descrip", "tblconceptostk", "WHERE ctipodoc=9101 AND ident=1", "S").Trim)

        ' A failing statement reaches the client as a FaultException whose detail message names
        ' the table.
        Dim falla = Assert.Throws(Of FaultException(Of ServidorPRINOVIO.ErrorPRINOVIO))(Sub() cliente.Operacion(COMERCIAL.My.MySettings.Default.RutaEmpresa, "UPDATE tablainexistente SET x=1"))
        Assert.Contains("tablainexistente", falla.Detail.Mensaje)
    End Sub

End Class
