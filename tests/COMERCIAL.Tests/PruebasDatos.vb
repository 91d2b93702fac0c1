Imports System.Data.SqlClient

Public Class PruebasDatos

    ''' <summary>
    ''' xUnit creates a new instance for each test, so IniciarDetrasDeLicencia runs before every
    ''' test in this class.
    ''' </summary>
    Public Sub New()
        IniciarDetrasDeLicencia()
    End Sub

    <Fact>
    Public Sub LeeYEscribeRenglonesPorLaConexionSQL()
        Dim mantto As New ClsManttoTablas
        Dim consulta As New CLSdevuelveDts
        ' Clearing the 9001 rows first lets the test run again without duplicate keys; ctipodoc
        ' 9001 marks the rows this test owns.
        mantto.operacion("DELETE FROM tblconceptostk WHERE ctipodoc=9001")
        ' operacion returns the affected-row count, which is 2 for this two-row insert; row 2 gets
        ' a NULL descrip so the NULL case can be read back below.
        Assert.Equal(2, mantto.operacion("INSERT INTO tblconceptostk (ident, clave, descrip, ctipodoc) VALUES (1, 'A', 'Uno', 9001), (2, 'B', NULL, 9001)"))

        Dim dts As DataSet = consulta.DevuelveDTS("clave, descrip", "tblconceptostk TC", "WHERE ctipodoc=9001 ORDER BY ident")
        ' With three arguments the result table is named "TBL1"; a fourth argument of 0 names it
        ' after the source table, without the alias TC.
        Assert.Equal("TBL1", dts.Tables(0).TableName)
        Assert.Equal("tblconceptostk", consulta.DevuelveDTS("clave", "tblconceptostk TC", "WHERE ctipodoc=9001", 0).Tables(0).TableName)
        Assert.Equal({"A", "B"}, dts.Tables(0).AsEnumerable().Select(Function(r) r("clave").ToString.Trim))

        ' DevuelveValor always answers with text: a stored value ("Uno", trimmed), a NULL column
        ' as the literal "NULL", no matching row as "", and SUM over no rows with type "I" as "0".
        Assert.Equal("Uno", consulta.DevuelveValor("descrip", "tblconceptostk", "WHERE ctipodoc=9001 AND ident=1", "S").Trim)
        Assert.Equal("NULL", consulta.DevuelveValor("descrip", "tblconceptostk", "WHERE ctipodoc=9001 AND ident=2", "S"))
        Assert.Equal("", consulta.DevuelveValor("descrip", "tblconceptostk", "WHERE ctipodoc=9001 AND ident=3", "S"))
        Assert.Equal("0", consulta.DevuelveValor("SUM(ident)", "tblconceptostk", "WHERE ctipodoc=9002", "I"))
        ' DevuelveBand gives 1 when some row meets the condition and 0 when none does.
        Assert.Equal(1, consulta.DevuelveBand("ident", "tblconceptostk", "WHERE ctipodoc=9001 AND clave='B'"))
        Assert.Equal(0, consulta.DevuelveBand("ident", "tblconceptostk", "WHERE ctipodoc=9001 AND clave='C'"))

        mantto.operacion("UPDATE tblconceptostk SET descrip='Dos' WHERE ctipodoc=9001 AND ident=2")
        Assert.Equal("Dos", consulta.DevuelveValor("descrip", "tblconceptostk", "WHERE ctipodoc=9001 AND ident=2", "S").Trim)
    End Sub

    <Fact>
    Public Sub UnErrorDeSQLLlegaComoSqlException()
        ' A server error leaves operacion as a SqlException that carries the server's message,
        ' which here names the missing table.
        Dim ex = Assert.Throws(Of SqlException)(Sub() Call New ClsManttoTablas().operacion("UPDATE tablainexistente SET x=1"))
        Assert.Contains("tablainexistente", ex.Message)
        ' A WHERE with nothing after it also reaches the caller as a SqlException from
        ' DevuelveDTS.
        Assert.Throws(Of SqlException)(Sub() Call New CLSdevuelveDts().DevuelveDTS("x", "tblconceptostk", "WHERE"))
    End Sub

    ''' <summary>
    ''' CalculaCosto reads the host ERP's product table mgw10005 with no SQL branch; on the SQL connection it
    ''' reads a table of that name, made here.
    ''' </summary>
    <Fact>
    Public Sub CalculaCostoSubeElCostoPorElMargen()
        Dim mantto As New ClsManttoTablas
        ' Dropping and recreating mgw10005 leaves exactly these two products on every run.
        mantto.operacion("DROP TABLE IF EXISTS mgw10005")
        mantto.operacion("CREATE TABLE mgw10005 (cidprodu01 INT, cmargenu01 DECIMAL(18,4), ccostoes01 DECIMAL(18,4))")
        mantto.operacion("INSERT INTO mgw10005 (cidprodu01, cmargenu01, ccostoes01) VALUES (1, 20, 100), (2, 0, 250)")
        ' Product 1 has cost 100 and margin 20, which gives 120; product 2 has margin 0 and stays
        ' at 250; both are compared to 6 decimal places.
        Assert.Equal(120.0, New ClsFuncionesAdminPAQ().CalculaCosto(1), 6)
        Assert.Equal(250.0, New ClsFuncionesAdminPAQ().CalculaCosto(2), 6)
    End Sub

End Class
