<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.mnuArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProduccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAsignacionRecursos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEntradas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfiguracion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfiguracionGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAccesosDirectos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlsAccesos = New System.Windows.Forms.ToolStrip()
        Me.tsb1 = New System.Windows.Forms.ToolStripButton()
        Me.tsb2 = New System.Windows.Forms.ToolStripButton()
        Me.tsb3 = New System.Windows.Forms.ToolStripButton()
        Me.tsb4 = New System.Windows.Forms.ToolStripButton()
        Me.tsb5 = New System.Windows.Forms.ToolStripButton()
        Me.tsb6 = New System.Windows.Forms.ToolStripButton()
        Me.tsb7 = New System.Windows.Forms.ToolStripButton()
        Me.tsb8 = New System.Windows.Forms.ToolStripButton()
        Me.mnuGraficas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVisualizadorGrafico = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCostos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCostoClasificacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUtilerias = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAcercaDe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNovedades = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaldoCero = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValidacionPedidos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMigracionCatalogos = New System.Windows.Forms.ToolStripMenuItem()
        Me.stsPrincipal = New System.Windows.Forms.StatusStrip()
        Me.lblEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuPrincipal.SuspendLayout()
        Me.tlsAccesos.SuspendLayout()
        Me.stsPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuPrincipal
        '
        Me.mnuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArchivo, Me.mnuProduccion, Me.mnuCostos, Me.mnuConfiguracion, Me.mnuGraficas, Me.mnuUtilerias})
        Me.mnuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.mnuPrincipal.Name = "mnuPrincipal"
        Me.mnuPrincipal.Size = New System.Drawing.Size(800, 24)
        '
        'mnuArchivo
        '
        Me.mnuArchivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalir})
        Me.mnuArchivo.Name = "mnuArchivo"
        Me.mnuArchivo.Text = "Archivo"
        '
        'mnuSalir
        '
        Me.mnuSalir.Name = "mnuSalir"
        Me.mnuSalir.Text = "Salir"
        '
        'mnuProduccion
        '
        Me.mnuProduccion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEntradas, Me.mnuAsignacionRecursos})
        Me.mnuProduccion.Name = "mnuProduccion"
        Me.mnuProduccion.Text = "Producción"
        '
        'mnuEntradas
        '
        Me.mnuEntradas.Name = "mnuEntradas"
        Me.mnuEntradas.Text = "Entradas"
        '
        'mnuConfiguracion
        '
        Me.mnuConfiguracion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfiguracionGeneral, Me.mnuAccesosDirectos})
        Me.mnuConfiguracion.Name = "mnuConfiguracion"
        Me.mnuConfiguracion.Text = "Configuración"
        '
        'mnuConfiguracionGeneral
        '
        Me.mnuConfiguracionGeneral.Name = "mnuConfiguracionGeneral"
        Me.mnuConfiguracionGeneral.Text = "Configuración General"
        '
        'mnuAccesosDirectos
        '
        Me.mnuAccesosDirectos.Name = "mnuAccesosDirectos"
        Me.mnuAccesosDirectos.Text = "Accesos Directos"
        '
        'tlsAccesos
        '
        Me.tlsAccesos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb1, Me.tsb2, Me.tsb3, Me.tsb4, Me.tsb5, Me.tsb6, Me.tsb7, Me.tsb8})
        Me.tlsAccesos.Location = New System.Drawing.Point(0, 24)
        Me.tlsAccesos.Name = "tlsAccesos"
        Me.tlsAccesos.Size = New System.Drawing.Size(800, 25)
        '
        'tsb1
        '
        Me.tsb1.Name = "tsb1"
        '
        'tsb2
        '
        Me.tsb2.Name = "tsb2"
        '
        'tsb3
        '
        Me.tsb3.Name = "tsb3"
        '
        'tsb4
        '
        Me.tsb4.Name = "tsb4"
        '
        'tsb5
        '
        Me.tsb5.Name = "tsb5"
        '
        'tsb6
        '
        Me.tsb6.Name = "tsb6"
        '
        'tsb7
        '
        Me.tsb7.Name = "tsb7"
        '
        'tsb8
        '
        Me.tsb8.Name = "tsb8"
        '
        'mnuAsignacionRecursos
        '
        Me.mnuAsignacionRecursos.Name = "mnuAsignacionRecursos"
        Me.mnuAsignacionRecursos.Text = "Asignación de Recursos"
        '
        'mnuGraficas
        '
        Me.mnuGraficas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVisualizadorGrafico})
        Me.mnuGraficas.Name = "mnuGraficas"
        Me.mnuGraficas.Text = "Gráficas"
        '
        'mnuVisualizadorGrafico
        '
        Me.mnuVisualizadorGrafico.Name = "mnuVisualizadorGrafico"
        Me.mnuVisualizadorGrafico.Text = "Visualizador gráfico"
        '
        'mnuCostos
        '
        Me.mnuCostos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCostoClasificacion})
        Me.mnuCostos.Name = "mnuCostos"
        Me.mnuCostos.Text = "Costos"
        '
        'mnuCostoClasificacion
        '
        Me.mnuCostoClasificacion.Name = "mnuCostoClasificacion"
        Me.mnuCostoClasificacion.Text = "Cálculo del costo mensual por clasificación"
        '
        'mnuUtilerias
        '
        Me.mnuUtilerias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAcercaDe, Me.mnuNovedades, Me.mnuSaldoCero, Me.mnuValidacionPedidos, Me.mnuMigracionCatalogos})
        Me.mnuUtilerias.Name = "mnuUtilerias"
        Me.mnuUtilerias.Text = "Utilerías"
        '
        'mnuAcercaDe
        '
        Me.mnuAcercaDe.Name = "mnuAcercaDe"
        Me.mnuAcercaDe.Text = "Acerca de"
        '
        'mnuNovedades
        '
        Me.mnuNovedades.Name = "mnuNovedades"
        Me.mnuNovedades.Text = "Novedades de la versión"
        '
        'mnuSaldoCero
        '
        Me.mnuSaldoCero.Name = "mnuSaldoCero"
        Me.mnuSaldoCero.Text = "Saldo Cero"
        '
        'mnuValidacionPedidos
        '
        Me.mnuValidacionPedidos.Name = "mnuValidacionPedidos"
        Me.mnuValidacionPedidos.Text = "Validación de pedidos"
        '
        'mnuMigracionCatalogos
        '
        Me.mnuMigracionCatalogos.Name = "mnuMigracionCatalogos"
        Me.mnuMigracionCatalogos.Text = "Migración de catálogos"
        '
        'stsPrincipal
        '
        Me.stsPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblEmpresa, Me.lblUsuario})
        Me.stsPrincipal.Name = "stsPrincipal"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'lblUsuario
        '
        Me.lblUsuario.Name = "lblUsuario"
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.tlsAccesos)
        Me.Controls.Add(Me.stsPrincipal)
        Me.Controls.Add(Me.mnuPrincipal)
        Me.MainMenuStrip = Me.mnuPrincipal
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Principal"
        Me.mnuPrincipal.ResumeLayout(False)
        Me.mnuPrincipal.PerformLayout()
        Me.tlsAccesos.ResumeLayout(False)
        Me.tlsAccesos.PerformLayout()
        Me.stsPrincipal.ResumeLayout(False)
        Me.stsPrincipal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mnuPrincipal As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuArchivo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProduccion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAsignacionRecursos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEntradas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfiguracion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfiguracionGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccesosDirectos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlsAccesos As System.Windows.Forms.ToolStrip
    Friend WithEvents tsb1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuGraficas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVisualizadorGrafico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCostos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCostoClasificacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtilerias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAcercaDe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNovedades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaldoCero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValidacionPedidos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMigracionCatalogos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stsPrincipal As System.Windows.Forms.StatusStrip
    Friend WithEvents lblEmpresa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUsuario As System.Windows.Forms.ToolStripStatusLabel
End Class
