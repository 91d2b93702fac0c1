Public Class FrmPrincipal

    Public PNomEmpresa As String = My.Settings.Empresa
    Public PRutaEmpresa As String = My.Settings.RutaEmpresa
    Public Usuario As String = My.Settings.Usuario

    Public ReadOnly Property Susuario As String
        Get
            Return Usuario
        End Get
    End Property

    Private Sub FrmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OdbConnection.sTipoSistema = My.Settings.TipoSistema
        OdbConnection.CreaConnection(PRutaEmpresa, OdbConnection.sTipoSistema)
        lblEmpresa.Text = PNomEmpresa
        lblUsuario.Text = "Usuario: " & Usuario
    End Sub

    Private Sub mnuAsignacionRecursos_Click(sender As Object, e As EventArgs) Handles mnuAsignacionRecursos.Click
        FrmPln02.ShowDialog()
    End Sub

    Private Sub mnuSalir_Click(sender As Object, e As EventArgs) Handles mnuSalir.Click
        Close()
    End Sub

    Private Sub mnuEntradas_Click(sender As Object, e As EventArgs) Handles mnuEntradas.Click
        bDevolucion = 0
        tipoMovimiento = "Entrada"
        FrmApt01.ShowDialog()
    End Sub

    Private Sub mnuConfiguracionGeneral_Click(sender As Object, e As EventArgs) Handles mnuConfiguracionGeneral.Click
        FrmGen08.ShowDialog()
    End Sub

    Private Sub mnuVisualizadorGrafico_Click(sender As Object, e As EventArgs) Handles mnuVisualizadorGrafico.Click
        FrmGen29.ShowDialog()
    End Sub

    Private Sub mnuCostoClasificacion_Click(sender As Object, e As EventArgs) Handles mnuCostoClasificacion.Click
        FrmCos12.ShowDialog()
    End Sub

End Class
