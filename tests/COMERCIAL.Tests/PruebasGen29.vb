''' <summary>
''' Checks that choosing the graphic viewer in the main menu fails while FrmGen29 is being
''' constructed. The click runs inside Responder. The test expects an InvalidOperationException
''' whose inner NotImplementedException comes from Chart.BeginInit. It then checks that no FrmGen29
''' stays among the open forms.
''' </summary>
Public Class PruebasGen29

    ''' <summary>
    ''' FrmGen29 no se construye en Mono: InitializeComponent se detiene en ChartEstadisticas.BeginInit
    ''' (FrmGen29.designer.vb:85), que el Chart de Mono no implementa; el menú no deja forma abierta.
    ''' </summary>
    <Fact>
    Public Sub VisualizadorGraficoDelMenuSeDetieneEnElChartDeMono()
        IniciarDetrasDeLicencia()
        Using principal As New FrmPrincipal
            principal.Show()
            Application.DoEvents()
            Dim textos As List(Of String) = Nothing
            Dim ex = Assert.Throws(Of InvalidOperationException)(Sub() textos = Responder(DialogResult.Cancel, Sub() principal.mnuVisualizadorGrafico.PerformClick()))
            Dim interna = Assert.IsType(Of NotImplementedException)(ex.InnerException)
            Assert.Equal("BeginInit", interna.TargetSite.Name)
            Assert.Equal("System.Windows.Forms.DataVisualization.Charting.Chart", interna.TargetSite.DeclaringType.FullName)
            ' Each stack frame is trimmed so the "at ..." prefix checks ignore indentation. The
            ' top three frames must be BeginInit, InitializeComponent and the constructor, in that
            ' order.
            Dim marcos = interna.StackTrace.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(m) m.Trim()).ToList()
            Assert.StartsWith("at System.Windows.Forms.DataVisualization.Charting.Chart.BeginInit ()", marcos(0))
            Assert.StartsWith("at COMERCIAL.FrmGen29.InitializeComponent ()", marcos(1))
            Assert.StartsWith("at COMERCIAL.FrmGen29..ctor ()", marcos(2))
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is FrmGen29)
        End Using
    End Sub

End Class
