Imports System.IO

Public Class PruebasOffice

    Public Sub New()
        IniciarDetrasDeLicencia()
    End Sub

    Private Shared Function UltimoLibro(antes As String()) As String()
        Dim nuevo As String = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "excel_*.txt").Except(antes).Single()
        Return File.ReadAllLines(nuevo)
    End Function

    <Fact>
    Public Sub ExportarGridAExcelEscribeLosRenglonesBajoSusEncabezados()
        Dim dgv As New DataGridView With {.AllowUserToAddRows = False}
        dgv.Columns.Add("cNombre", "Nombre")
        dgv.Columns.Add("cCodigo", "Codigo")
        dgv.Columns.Add("cOculta", "Oculta")
        dgv.Columns("cOculta").Visible = False
        dgv.Columns.Add("cCantidad", "Cantidad")
        dgv.Rows.Add("Tornillo", "P01", "x", "12.5")
        dgv.Rows.Add("Tuerca", "P02", "y", "3")
        Dim antes = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "excel_*.txt")

        Assert.Equal(1S, New ClsAutomatizacionOffice().ExportarGridAExcel(dgv, "Existencias", "Codigo", "Almacén 1", "Hoy"))

        Dim renglones = UltimoLibro(antes).Skip(1).Select(Function(r) r.Split(ControlChars.Tab)).ToArray()
        Assert.Equal(COMERCIAL.My.MySettings.Default.Empresa, renglones(0)(0))
        Assert.Equal("Existencias", renglones(5)(0))
        Assert.Equal({"Codigo", "Nombre", "Cantidad"}, renglones(7).Take(3))
        Assert.Equal({"P01", "Tornillo", "12.5"}, renglones(8).Take(3))
        Assert.Equal({"P02", "Tuerca", "3"}, renglones(9).Take(3))
    End Sub

End Class
