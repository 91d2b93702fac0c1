Partial Class FrmGen29
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ChartEstadisticas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.rdoPorcentaje = New System.Windows.Forms.RadioButton()
        Me.rdoEntregas = New System.Windows.Forms.RadioButton()
        Me.rdoConsumos = New System.Windows.Forms.RadioButton()
        Me.rdoEstatus = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudAnio = New System.Windows.Forms.NumericUpDown()
        Me.cmbMes = New System.Windows.Forms.ComboBox()
        Me.pnlFiltro = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudAnio2 = New System.Windows.Forms.NumericUpDown()
        Me.cmbMes2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtClaveProceso2 = New System.Windows.Forms.TextBox()
        Me.txtClaveProceso = New System.Windows.Forms.TextBox()
        Me.btnProcFin = New System.Windows.Forms.Button()
        Me.txtProcFin = New System.Windows.Forms.TextBox()
        Me.btnProcIni = New System.Windows.Forms.Button()
        Me.rdbProc = New System.Windows.Forms.RadioButton()
        Me.txtProcIni = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnProdFin = New System.Windows.Forms.Button()
        Me.txtProdFin = New System.Windows.Forms.TextBox()
        Me.btnProdIni = New System.Windows.Forms.Button()
        Me.rdbProd = New System.Windows.Forms.RadioButton()
        Me.txtProdIni = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOrdFin = New System.Windows.Forms.Button()
        Me.txtOrdFin = New System.Windows.Forms.TextBox()
        Me.btnOrdIni = New System.Windows.Forms.Button()
        Me.rdbOrdProd = New System.Windows.Forms.RadioButton()
        Me.txtOrdIni = New System.Windows.Forms.TextBox()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.tsbaceptar = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancela = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DtsReportes = New COMERCIAL.DtsReportes()
        Me.pnlGrafico = New System.Windows.Forms.Panel()
        Me.dgvProceso = New System.Windows.Forms.DataGridView()
        Me.cColo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGrafico = New System.Windows.Forms.DataGridView()
        Me.OrdproDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcesoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntregadoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.ChartEstadisticas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        CType(Me.nudAnio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        CType(Me.nudAnio2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsReportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrafico.SuspendLayout()
        CType(Me.dgvProceso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartEstadisticas
        '
        ChartArea1.Name = "ChartArea1"
        Me.ChartEstadisticas.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.ChartEstadisticas.Legends.Add(Legend1)
        Me.ChartEstadisticas.Location = New System.Drawing.Point(-594934843, 981906570)
        Me.ChartEstadisticas.Name = "ChartEstadisticas"
        Me.ChartEstadisticas.Palette = CType(-467027500, System.Windows.Forms.DataVisualization.Charting.ChartColorPalette)
        Me.ChartEstadisticas.Size = New System.Drawing.Size(13661378, 259893210)
        Me.ChartEstadisticas.TabIndex = -2118915581
        Me.ChartEstadisticas.Text = "Chart1"
        Me.ChartEstadisticas.Visible = CBool(Fix(536728308))
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = CType(-594934838, System.Windows.Forms.AnchorStyles)
        Me.pnlMenu.BorderStyle = CType(1654687005, System.Windows.Forms.BorderStyle)
        Me.pnlMenu.Controls.Add(Me.lblTitulo)
        Me.pnlMenu.Controls.Add(Me.RadioButton1)
        Me.pnlMenu.Controls.Add(Me.rdoPorcentaje)
        Me.pnlMenu.Controls.Add(Me.rdoEntregas)
        Me.pnlMenu.Controls.Add(Me.rdoConsumos)
        Me.pnlMenu.Controls.Add(Me.rdoEstatus)
        Me.pnlMenu.Controls.Add(Me.Label1)
        Me.pnlMenu.Controls.Add(Me.nudAnio)
        Me.pnlMenu.Controls.Add(Me.cmbMes)
        Me.pnlMenu.Location = New System.Drawing.Point(658301759, 562154406)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(-165765995, -165766773)
        Me.pnlMenu.TabIndex = 881754048
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = CBool(Fix(1980270556))
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 18.0!, CType(985642726, System.Drawing.FontStyle), CType(912553191, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.lblTitulo.Location = New System.Drawing.Point(1200557354, -1240636373)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(-467027943, 912553165)
        Me.lblTitulo.TabIndex = -774704013
        Me.lblTitulo.Text = "Mes"
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = CType(-2086212474, System.Windows.Forms.Appearance)
        Me.RadioButton1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RadioButton1.Image = My.Resources.Resources.salir
        Me.RadioButton1.ImageAlign = CType(-1682431623, System.Drawing.ContentAlignment)
        Me.RadioButton1.Location = New System.Drawing.Point(-193032460, -774704018)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(-415996068, 881752107)
        Me.RadioButton1.TabIndex = -1408417807
        Me.RadioButton1.Text = "Salir"
        Me.RadioButton1.TextImageRelation = CType(-424346104, System.Windows.Forms.TextImageRelation)
        Me.RadioButton1.UseVisualStyleBackColor = CBool(Fix(-1015850291))
        '
        'rdoPorcentaje
        '
        Me.rdoPorcentaje.Appearance = CType(-424346101, System.Windows.Forms.Appearance)
        Me.rdoPorcentaje.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rdoPorcentaje.Image = My.Resources.Resources.programado
        Me.rdoPorcentaje.ImageAlign = CType(-2137020090, System.Drawing.ContentAlignment)
        Me.rdoPorcentaje.Location = New System.Drawing.Point(989559387, -81437807)
        Me.rdoPorcentaje.Name = "rdoPorcentaje"
        Me.rdoPorcentaje.Size = New System.Drawing.Size(2077938161, 961732644)
        Me.rdoPorcentaje.TabIndex = 1615621646
        Me.rdoPorcentaje.Text = "% de avance por proceso"
        Me.rdoPorcentaje.TextImageRelation = CType(-1885195416, System.Windows.Forms.TextImageRelation)
        Me.rdoPorcentaje.UseVisualStyleBackColor = CBool(Fix(-364870843))
        '
        'rdoEntregas
        '
        Me.rdoEntregas.Appearance = CType(1127107970, System.Windows.Forms.Appearance)
        Me.rdoEntregas.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rdoEntregas.Image = My.Resources.Resources.montaCarga
        Me.rdoEntregas.ImageAlign = CType(728661811, System.Drawing.ContentAlignment)
        Me.rdoEntregas.Location = New System.Drawing.Point(912553357, 556215393)
        Me.rdoEntregas.Name = "rdoEntregas"
        Me.rdoEntregas.Size = New System.Drawing.Size(1992141140, 1008511694)
        Me.rdoEntregas.TabIndex = 912553186
        Me.rdoEntregas.Text = "Entrega sub-prod. y P.T"
        Me.rdoEntregas.TextImageRelation = CType(881754055, System.Windows.Forms.TextImageRelation)
        Me.rdoEntregas.UseVisualStyleBackColor = CBool(Fix(-615357106))
        '
        'rdoConsumos
        '
        Me.rdoConsumos.Appearance = CType(2058735780, System.Windows.Forms.Appearance)
        Me.rdoConsumos.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rdoConsumos.Image = My.Resources.Resources.MatPri
        Me.rdoConsumos.ImageAlign = CType(-81437822, System.Drawing.ContentAlignment)
        Me.rdoConsumos.Location = New System.Drawing.Point(-81437919, 981906637)
        Me.rdoConsumos.Name = "rdoConsumos"
        Me.rdoConsumos.Size = New System.Drawing.Size(-2086211822, 971235198)
        Me.rdoConsumos.TabIndex = 556215407
        Me.rdoConsumos.Text = "Consumo de materia prima"
        Me.rdoConsumos.TextImageRelation = CType(562154407, System.Windows.Forms.TextImageRelation)
        Me.rdoConsumos.UseVisualStyleBackColor = CBool(Fix(961733068))
        '
        'rdoEstatus
        '
        Me.rdoEstatus.Appearance = CType(-594934786, System.Windows.Forms.Appearance)
        Me.rdoEstatus.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rdoEstatus.Image = My.Resources.Resources.modif_datos
        Me.rdoEstatus.ImageAlign = CType(658301737, System.Drawing.ContentAlignment)
        Me.rdoEstatus.Location = New System.Drawing.Point(1967763073, 13660315)
        Me.rdoEstatus.Name = "rdoEstatus"
        Me.rdoEstatus.Size = New System.Drawing.Size(-400113030, -864547192)
        Me.rdoEstatus.TabIndex = 1870152365
        Me.rdoEstatus.Text = "Estatus de la orden"
        Me.rdoEstatus.TextImageRelation = CType(-1842954718, System.Windows.Forms.TextImageRelation)
        Me.rdoEstatus.UseVisualStyleBackColor = CBool(Fix(-1842954714))
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType(1470719726, System.Drawing.FontStyle), CType(-1011542912, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(688727960, -1015850253)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(-1491482028, 1345040647)
        Me.Label1.TabIndex = -890897431
        Me.Label1.Text = "Año"
        Me.Label1.TextAlign = CType(-1697581001, System.Drawing.ContentAlignment)
        Me.Label1.Visible = CBool(Fix(728661795))
        '
        'nudAnio
        '
        Me.nudAnio.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType(1225169967, System.Drawing.FontStyle), CType(971234969, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.nudAnio.Location = New System.Drawing.Point(1345047814, 688728960)
        Me.nudAnio.Maximum = New Decimal(New Integer() {1127098032, 0, 0, 0})
        Me.nudAnio.Name = "nudAnio"
        Me.nudAnio.Size = New System.Drawing.Size(881752078, 728661764)
        Me.nudAnio.TabIndex = 728661792
        Me.nudAnio.Value = New Decimal(New Integer() {1967759665, 0, 0, 0})
        Me.nudAnio.Visible = CBool(Fix(-1359512726))
        '
        'cmbMes
        '
        Me.cmbMes.FormattingEnabled = CBool(Fix(-193033078))
        Me.cmbMes.Location = New System.Drawing.Point(-1847871042, 709271324)
        Me.cmbMes.Name = "cmbMes"
        Me.cmbMes.Size = New System.Drawing.Size(1379053741, -81437699)
        Me.cmbMes.TabIndex = 2077938051
        Me.cmbMes.Visible = CBool(Fix(-121535634))
        '
        'pnlFiltro
        '
        Me.pnlFiltro.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlFiltro.BorderStyle = CType(961733071, System.Windows.Forms.BorderStyle)
        Me.pnlFiltro.Controls.Add(Me.Label3)
        Me.pnlFiltro.Controls.Add(Me.Label2)
        Me.pnlFiltro.Controls.Add(Me.nudAnio2)
        Me.pnlFiltro.Controls.Add(Me.cmbMes2)
        Me.pnlFiltro.Controls.Add(Me.GroupBox3)
        Me.pnlFiltro.Controls.Add(Me.GroupBox2)
        Me.pnlFiltro.Controls.Add(Me.GroupBox1)
        Me.pnlFiltro.Controls.Add(Me.ToolStrip7)
        Me.pnlFiltro.Location = New System.Drawing.Point(912553433, -662823790)
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(1992141717, 378191449)
        Me.pnlFiltro.TabIndex = -1842954723
        Me.pnlFiltro.Visible = CBool(Fix(1869483415))
        '
        'Label3
        '
        Me.Label3.AutoSize = CBool(Fix(-1968411748))
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, CType(-1705517149, System.Drawing.FontStyle), CType(-662823096, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1015850299, 2058736504)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(-2086212435, -727166080)
        Me.Label3.TabIndex = -594934830
        Me.Label3.Text = "Mes"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, CType(-1530033554, System.Drawing.FontStyle), CType(-1359512723, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-774706418, -1408417838)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(-1842954658, 677336963)
        Me.Label2.TabIndex = 1992141305
        Me.Label2.Text = "Año"
        Me.Label2.TextAlign = CType(-1842954746, System.Drawing.ContentAlignment)
        '
        'nudAnio2
        '
        Me.nudAnio2.AutoSize = CBool(Fix(-2137020075))
        Me.nudAnio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType(-663923379, System.Drawing.FontStyle), CType(2077938050, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.nudAnio2.Location = New System.Drawing.Point(-266541616, -1885195441)
        Me.nudAnio2.Maximum = New Decimal(New Integer() {-1650739688, 0, 0, 0})
        Me.nudAnio2.Name = "nudAnio2"
        Me.nudAnio2.Size = New System.Drawing.Size(-1705517204, -415996019)
        Me.nudAnio2.TabIndex = 981906687
        Me.nudAnio2.Value = New Decimal(New Integer() {536718040, 0, 0, 0})
        '
        'cmbMes2
        '
        Me.cmbMes2.FormattingEnabled = CBool(Fix(536728309))
        Me.cmbMes2.Location = New System.Drawing.Point(-615356948, 1722611096)
        Me.cmbMes2.Name = "cmbMes2"
        Me.cmbMes2.Size = New System.Drawing.Size(778011002, -1705517129)
        Me.cmbMes2.TabIndex = 2139484846
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtClaveProceso2)
        Me.GroupBox3.Controls.Add(Me.txtClaveProceso)
        Me.GroupBox3.Controls.Add(Me.btnProcFin)
        Me.GroupBox3.Controls.Add(Me.txtProcFin)
        Me.GroupBox3.Controls.Add(Me.btnProcIni)
        Me.GroupBox3.Controls.Add(Me.rdbProc)
        Me.GroupBox3.Controls.Add(Me.txtProcIni)
        Me.GroupBox3.Location = New System.Drawing.Point(1980270552, 658302051)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(-364870991, -1413002718)
        Me.GroupBox3.TabIndex = 1200557358
        Me.GroupBox3.TabStop = CBool(Fix(912553194))
        '
        'txtClaveProceso2
        '
        Me.txtClaveProceso2.Enabled = CBool(Fix(562154403))
        Me.txtClaveProceso2.Location = New System.Drawing.Point(160376395, -81437728)
        Me.txtClaveProceso2.Name = "txtClaveProceso2"
        Me.txtClaveProceso2.Size = New System.Drawing.Size(1870152448, 13660302)
        Me.txtClaveProceso2.TabIndex = -1887091265
        Me.txtClaveProceso2.Visible = CBool(Fix(-1705517156))
        '
        'txtClaveProceso
        '
        Me.txtClaveProceso.Enabled = CBool(Fix(-727165971))
        Me.txtClaveProceso.Location = New System.Drawing.Point(-1887091238, -1011542959)
        Me.txtClaveProceso.Name = "txtClaveProceso"
        Me.txtClaveProceso.Size = New System.Drawing.Size(1379053743, 1334230685)
        Me.txtClaveProceso.TabIndex = -176427892
        Me.txtClaveProceso.Visible = CBool(Fix(1345040755))
        '
        'btnProcFin
        '
        Me.btnProcFin.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnProcFin.Enabled = CBool(Fix(300797472))
        Me.btnProcFin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnProcFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(981906626, System.Drawing.FontStyle), CType(-663923384, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnProcFin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnProcFin.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnProcFin.ImageAlign = CType(-1968411731, System.Drawing.ContentAlignment)
        Me.btnProcFin.Location = New System.Drawing.Point(1980269654, -890897464)
        Me.btnProcFin.Name = "btnProcFin"
        Me.btnProcFin.Size = New System.Drawing.Size(2058735753, 1347181876)
        Me.btnProcFin.TabIndex = 1470719819
        Me.btnProcFin.TextAlign = CType(-1408417845, System.Drawing.ContentAlignment)
        Me.btnProcFin.UseVisualStyleBackColor = CBool(Fix(-1885195404))
        '
        'txtProcFin
        '
        Me.txtProcFin.Enabled = CBool(Fix(-1697580969))
        Me.txtProcFin.Location = New System.Drawing.Point(-1968411778, 881752103)
        Me.txtProcFin.Name = "txtProcFin"
        Me.txtProcFin.Size = New System.Drawing.Size(-1770518619, 1041980175)
        Me.txtProcFin.TabIndex = 1347181257
        '
        'btnProcIni
        '
        Me.btnProcIni.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnProcIni.Enabled = CBool(Fix(989559385))
        Me.btnProcIni.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnProcIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(1992141293, System.Drawing.FontStyle), CType(2058735782, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnProcIni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnProcIni.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnProcIni.ImageAlign = CType(-1141490367, System.Drawing.ContentAlignment)
        Me.btnProcIni.Location = New System.Drawing.Point(1225170265, -1024661567)
        Me.btnProcIni.Name = "btnProcIni"
        Me.btnProcIni.Size = New System.Drawing.Size(1200557349, 1008511743)
        Me.btnProcIni.TabIndex = 1200557532
        Me.btnProcIni.TextAlign = CType(-400113071, System.Drawing.ContentAlignment)
        Me.btnProcIni.UseVisualStyleBackColor = CBool(Fix(989559385))
        '
        'rdbProc
        '
        Me.rdbProc.AutoCheck = CBool(Fix(2139484860))
        Me.rdbProc.Location = New System.Drawing.Point(-424346098, -415996007)
        Me.rdbProc.Name = "rdbProc"
        Me.rdbProc.Size = New System.Drawing.Size(-615357266, 1869483518)
        Me.rdbProc.TabIndex = 13660297
        Me.rdbProc.Text = "Procesos"
        Me.rdbProc.UseVisualStyleBackColor = CBool(Fix(1008511721))
        '
        'txtProcIni
        '
        Me.txtProcIni.Enabled = CBool(Fix(-760658538))
        Me.txtProcIni.Location = New System.Drawing.Point(1379054388, 765856728)
        Me.txtProcIni.Name = "txtProcIni"
        Me.txtProcIni.Size = New System.Drawing.Size(-121536457, 378191716)
        Me.txtProcIni.TabIndex = 1615621641
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnProdFin)
        Me.GroupBox2.Controls.Add(Me.txtProdFin)
        Me.GroupBox2.Controls.Add(Me.btnProdIni)
        Me.GroupBox2.Controls.Add(Me.rdbProd)
        Me.GroupBox2.Controls.Add(Me.txtProdIni)
        Me.GroupBox2.Location = New System.Drawing.Point(536728313, -1530033172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1225169499, 1869483472)
        Me.GroupBox2.TabIndex = -508456563
        Me.GroupBox2.TabStop = CBool(Fix(-662823091))
        '
        'btnProdFin
        '
        Me.btnProdFin.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnProdFin.Enabled = CBool(Fix(-121535634))
        Me.btnProdFin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnProdFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(677336987, System.Drawing.FontStyle), CType(-1530033556, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnProdFin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnProdFin.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnProdFin.ImageAlign = CType(-121535586, System.Drawing.ContentAlignment)
        Me.btnProdFin.Location = New System.Drawing.Point(912552547, -1240636378)
        Me.btnProdFin.Name = "btnProdFin"
        Me.btnProdFin.Size = New System.Drawing.Size(655310760, 728661772)
        Me.btnProdFin.TabIndex = 961732707
        Me.btnProdFin.TextAlign = CType(160376556, System.Drawing.ContentAlignment)
        Me.btnProdFin.UseVisualStyleBackColor = CBool(Fix(1008511638))
        '
        'txtProdFin
        '
        Me.txtProdFin.Enabled = CBool(Fix(1470719726))
        Me.txtProdFin.Location = New System.Drawing.Point(-1141490670, -1885195445)
        Me.txtProdFin.Name = "txtProdFin"
        Me.txtProdFin.Size = New System.Drawing.Size(-2137020353, 1041980175)
        Me.txtProdFin.TabIndex = 778010993
        '
        'btnProdIni
        '
        Me.btnProdIni.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnProdIni.Enabled = CBool(Fix(-1770518836))
        Me.btnProdIni.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnProdIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(-1682431639, System.Drawing.FontStyle), CType(-424346103, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnProdIni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnProdIni.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnProdIni.ImageAlign = CType(160376476, System.Drawing.ContentAlignment)
        Me.btnProdIni.Location = New System.Drawing.Point(-864547342, 2139484888)
        Me.btnProdIni.Name = "btnProdIni"
        Me.btnProdIni.Size = New System.Drawing.Size(1693078334, -1359512767)
        Me.btnProdIni.TabIndex = 1200557532
        Me.btnProdIni.TextAlign = CType(1225170415, System.Drawing.ContentAlignment)
        Me.btnProdIni.UseVisualStyleBackColor = CBool(Fix(1992141293))
        '
        'rdbProd
        '
        Me.rdbProd.AutoCheck = CBool(Fix(-663923379))
        Me.rdbProd.Location = New System.Drawing.Point(-1412999711, -1682431645)
        Me.rdbProd.Name = "rdbProd"
        Me.rdbProd.Size = New System.Drawing.Size(677336123, 1127108026)
        Me.rdbProd.TabIndex = 536728199
        Me.rdbProd.Text = "Producto"
        Me.rdbProd.UseVisualStyleBackColor = CBool(Fix(-773507876))
        '
        'txtProdIni
        '
        Me.txtProdIni.Enabled = CBool(Fix(-1024661595))
        Me.txtProdIni.Location = New System.Drawing.Point(-81437812, -415995972)
        Me.txtProdIni.Name = "txtProdIni"
        Me.txtProdIni.Size = New System.Drawing.Size(1041980314, 1379054342)
        Me.txtProdIni.TabIndex = 677336973
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnOrdFin)
        Me.GroupBox1.Controls.Add(Me.txtOrdFin)
        Me.GroupBox1.Controls.Add(Me.btnOrdIni)
        Me.GroupBox1.Controls.Add(Me.rdbOrdProd)
        Me.GroupBox1.Controls.Add(Me.txtOrdIni)
        Me.GroupBox1.Location = New System.Drawing.Point(-121535595, -890897490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(971219186, -727166128)
        Me.GroupBox1.TabIndex = 709271316
        Me.GroupBox1.TabStop = CBool(Fix(1615621639))
        '
        'btnOrdFin
        '
        Me.btnOrdFin.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnOrdFin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnOrdFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(971234950, System.Drawing.FontStyle), CType(1870152360, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnOrdFin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnOrdFin.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnOrdFin.ImageAlign = CType(-890897443, System.Drawing.ContentAlignment)
        Me.btnOrdFin.Location = New System.Drawing.Point(778010717, 1967761777)
        Me.btnOrdFin.Name = "btnOrdFin"
        Me.btnOrdFin.Size = New System.Drawing.Size(-424346064, -1359512767)
        Me.btnOrdFin.TabIndex = 1980270520
        Me.btnOrdFin.TextAlign = CType(1870152427, System.Drawing.ContentAlignment)
        Me.btnOrdFin.UseVisualStyleBackColor = CBool(Fix(1728244671))
        '
        'txtOrdFin
        '
        Me.txtOrdFin.Location = New System.Drawing.Point(1127107808, -1697580998)
        Me.txtOrdFin.Name = "txtOrdFin"
        Me.txtOrdFin.Size = New System.Drawing.Size(-925944560, 160376472)
        Me.txtOrdFin.TabIndex = 912553222
        '
        'btnOrdIni
        '
        Me.btnOrdIni.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnOrdIni.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnOrdIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType(-508456451, System.Drawing.FontStyle), CType(1722610802, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.btnOrdIni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnOrdIni.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnOrdIni.ImageAlign = CType(1127108017, System.Drawing.ContentAlignment)
        Me.btnOrdIni.Location = New System.Drawing.Point(-1885195326, 1967761777)
        Me.btnOrdIni.Name = "btnOrdIni"
        Me.btnOrdIni.Size = New System.Drawing.Size(2058735753, -1530033552)
        Me.btnOrdIni.TabIndex = 1693078503
        Me.btnOrdIni.TextAlign = CType(961732620, System.Drawing.ContentAlignment)
        Me.btnOrdIni.UseVisualStyleBackColor = CBool(Fix(-176427754))
        '
        'rdbOrdProd
        '
        Me.rdbOrdProd.AutoCheck = CBool(Fix(1750319266))
        Me.rdbOrdProd.Checked = CBool(Fix(-1491481977))
        Me.rdbOrdProd.Location = New System.Drawing.Point(-400113125, 1654686986)
        Me.rdbOrdProd.Name = "rdbOrdProd"
        Me.rdbOrdProd.Size = New System.Drawing.Size(13660987, 1615621694)
        Me.rdbOrdProd.TabIndex = -1412999690
        Me.rdbOrdProd.Text = "Orden de producción"
        Me.rdbOrdProd.UseVisualStyleBackColor = CBool(Fix(-1141490320))
        '
        'txtOrdIni
        '
        Me.txtOrdIni.Location = New System.Drawing.Point(-1141490357, 985642682)
        Me.txtOrdIni.Name = "txtOrdIni"
        Me.txtOrdIni.Size = New System.Drawing.Size(-1682431616, -1412999693)
        Me.txtOrdIni.TabIndex = -424346106
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip7.BackgroundImage = My.Resources.Resources.degradado2
        Me.ToolStrip7.BackgroundImageLayout = CType(1470719721, System.Windows.Forms.ImageLayout)
        Me.ToolStrip7.GripStyle = CType(1436242998, System.Windows.Forms.ToolStripGripStyle)
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(1334230681, 1127108025)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbaceptar, Me.tsbCancela, Me.ToolStripSeparator8})
        Me.ToolStrip7.Location = New System.Drawing.Point(989559385, 981906626)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Padding = New System.Windows.Forms.Padding(658301753, -266542220, -2086212473, -1705517156)
        Me.ToolStrip7.Size = New System.Drawing.Size(709267647, -663923349)
        Me.ToolStrip7.TabIndex = -165766716
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'tsbaceptar
        '
        Me.tsbaceptar.BackgroundImageLayout = CType(1127107980, System.Windows.Forms.ImageLayout)
        Me.tsbaceptar.Image = My.Resources.Resources.si
        Me.tsbaceptar.ImageAlign = CType(-1412999707, System.Drawing.ContentAlignment)
        Me.tsbaceptar.ImageScaling = CType(-1015850291, System.Windows.Forms.ToolStripItemImageScaling)
        Me.tsbaceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbaceptar.Name = "tsbaceptar"
        Me.tsbaceptar.Size = New System.Drawing.Size(1722611107, 985642680)
        Me.tsbaceptar.Text = "Aceptar"
        Me.tsbaceptar.TextImageRelation = CType(1334230626, System.Windows.Forms.TextImageRelation)
        '
        'tsbCancela
        '
        Me.tsbCancela.Image = My.Resources.Resources.cross
        Me.tsbCancela.ImageAlign = CType(-1682431637, System.Drawing.ContentAlignment)
        Me.tsbCancela.ImageScaling = CType(-1491481980, System.Windows.Forms.ToolStripItemImageScaling)
        Me.tsbCancela.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancela.Name = "tsbCancela"
        Me.tsbCancela.Size = New System.Drawing.Size(-508456538, 1693078311)
        Me.tsbCancela.Text = "Cancelar"
        Me.tsbCancela.TextAlign = CType(1870380203, System.Drawing.ContentAlignment)
        Me.tsbCancela.TextImageRelation = CType(1654687005, System.Windows.Forms.TextImageRelation)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(-774704029, -1530033597)
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "Data"
        Me.BindingSource.DataSource = Me.DtsReportes
        '
        'DtsReportes
        '
        Me.DtsReportes.DataSetName = "DtsReportes"
        Me.DtsReportes.SchemaSerializationMode = CType(-1650827510, System.Data.SchemaSerializationMode)
        '
        'pnlGrafico
        '
        Me.pnlGrafico.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlGrafico.BorderStyle = CType(-81437807, System.Windows.Forms.BorderStyle)
        Me.pnlGrafico.Controls.Add(Me.dgvProceso)
        Me.pnlGrafico.Controls.Add(Me.dgvGrafico)
        Me.pnlGrafico.Location = New System.Drawing.Point(-1015850295, -663923067)
        Me.pnlGrafico.Name = "pnlGrafico"
        Me.pnlGrafico.Size = New System.Drawing.Size(-1015849325, 160376181)
        Me.pnlGrafico.TabIndex = 961732664
        Me.pnlGrafico.Visible = CBool(Fix(-1240635966))
        '
        'dgvProceso
        '
        Me.dgvProceso.AllowUserToAddRows = CBool(Fix(-266542220))
        Me.dgvProceso.AllowUserToDeleteRows = CBool(Fix(881754051))
        Me.dgvProceso.AllowUserToResizeColumns = CBool(Fix(1379054386))
        Me.dgvProceso.AllowUserToResizeRows = CBool(Fix(-1408418037))
        Me.dgvProceso.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvProceso.CellBorderStyle = CType(-81437810, System.Windows.Forms.DataGridViewCellBorderStyle)
        DataGridViewCellStyle1.Alignment = CType(-1412999689, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(1967761757, System.Drawing.FontStyle), CType(1345040758, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = CType(-1491481977, System.Windows.Forms.DataGridViewTriState)
        Me.dgvProceso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProceso.ColumnHeadersHeightSizeMode = CType(2077938051, System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode)
        Me.dgvProceso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cColo, Me.cProceso, Me.cNada})
        DataGridViewCellStyle2.Alignment = CType(1980270543, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(1615621639, System.Drawing.FontStyle), CType(-655807750, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = CType(556215392, System.Windows.Forms.DataGridViewTriState)
        Me.dgvProceso.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvProceso.Location = New System.Drawing.Point(2139484501, -1682431634)
        Me.dgvProceso.Name = "dgvProceso"
        Me.dgvProceso.ReadOnly = CBool(Fix(1980270556))
        DataGridViewCellStyle3.Alignment = CType(1728244657, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(1225169967, System.Drawing.FontStyle), CType(658301756, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = CType(-1767657657, System.Windows.Forms.DataGridViewTriState)
        Me.dgvProceso.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvProceso.RowHeadersVisible = CBool(Fix(912553194))
        Me.dgvProceso.RowHeadersWidth = CType(-1767657638, Integer)
        Me.dgvProceso.Size = New System.Drawing.Size(-727166176, -218804039)
        Me.dgvProceso.TabIndex = -2086212420
        '
        'cColo
        '
        Me.cColo.HeaderText = ""
        Me.cColo.MinimumWidth = CType(981906634, Integer)
        Me.cColo.Name = "cColo"
        Me.cColo.ReadOnly = CBool(Fix(1654687005))
        Me.cColo.Width = CType(655310766, Integer)
        '
        'cProceso
        '
        Me.cProceso.AutoSizeMode = CType(-1491481932, System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.MinimumWidth = CType(1347181861, Integer)
        Me.cProceso.Name = "cProceso"
        Me.cProceso.ReadOnly = CBool(Fix(-594934786))
        '
        'cNada
        '
        Me.cNada.HeaderText = "Nada"
        Me.cNada.MinimumWidth = CType(655310404, Integer)
        Me.cNada.Name = "cNada"
        Me.cNada.ReadOnly = CBool(Fix(-2137020075))
        Me.cNada.Visible = CBool(Fix(-1412999705))
        Me.cNada.Width = CType(-662823897, Integer)
        '
        'dgvGrafico
        '
        Me.dgvGrafico.AllowUserToAddRows = CBool(Fix(961733068))
        Me.dgvGrafico.AllowUserToDeleteRows = CBool(Fix(-1491481980))
        Me.dgvGrafico.AllowUserToResizeColumns = CBool(Fix(-655807753))
        Me.dgvGrafico.AllowUserToResizeRows = CBool(Fix(881754051))
        Me.dgvGrafico.AutoGenerateColumns = CBool(Fix(1654687004))
        Me.dgvGrafico.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvGrafico.BorderStyle = CType(1345040757, System.Windows.Forms.BorderStyle)
        Me.dgvGrafico.CellBorderStyle = CType(1722610803, System.Windows.Forms.DataGridViewCellBorderStyle)
        DataGridViewCellStyle4.Alignment = CType(-1968411731, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(-890897427, System.Drawing.FontStyle), CType(259892291, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = CType(881754048, System.Windows.Forms.DataGridViewTriState)
        Me.dgvGrafico.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvGrafico.ColumnHeadersHeightSizeMode = CType(-1240635964, System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode)
        Me.dgvGrafico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrdproDataGridViewTextBoxColumn, Me.CodigoDataGridViewTextBoxColumn, Me.ProductoDataGridViewTextBoxColumn, Me.ProcesoDataGridViewTextBoxColumn, Me.AvanceDataGridViewTextBoxColumn, Me.CantidadDataGridViewTextBoxColumn, Me.EntregadoDataGridViewTextBoxColumn, Me.EstatusDataGridViewTextBoxColumn})
        Me.dgvGrafico.DataSource = Me.BindingSource
        DataGridViewCellStyle5.Alignment = CType(1967761741, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(-2118915581, System.Drawing.FontStyle), CType(1225169970, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = CType(-663923377, System.Windows.Forms.DataGridViewTriState)
        Me.dgvGrafico.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvGrafico.Location = New System.Drawing.Point(1728244659, -165766708)
        Me.dgvGrafico.Name = "dgvGrafico"
        Me.dgvGrafico.ReadOnly = CBool(Fix(378191689))
        DataGridViewCellStyle6.Alignment = CType(-218803899, System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(-1767657658, System.Drawing.FontStyle), CType(-218803900, System.Drawing.GraphicsUnit), CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = CType(-1887091263, System.Windows.Forms.DataGridViewTriState)
        Me.dgvGrafico.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvGrafico.RowHeadersVisible = CBool(Fix(971234950))
        Me.dgvGrafico.RowHeadersWidth = CType(-467027503, Integer)
        Me.dgvGrafico.RowTemplate.Height = CType(1992141057, Integer)
        Me.dgvGrafico.Size = New System.Drawing.Size(1869508727, -615357256)
        Me.dgvGrafico.TabIndex = 2058735763
        '
        'OrdproDataGridViewTextBoxColumn
        '
        Me.OrdproDataGridViewTextBoxColumn.DataPropertyName = "ordpro"
        Me.OrdproDataGridViewTextBoxColumn.HeaderText = "Ord Prod"
        Me.OrdproDataGridViewTextBoxColumn.MinimumWidth = CType(1693078338, Integer)
        Me.OrdproDataGridViewTextBoxColumn.Name = "OrdproDataGridViewTextBoxColumn"
        Me.OrdproDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(1869483414))
        Me.OrdproDataGridViewTextBoxColumn.Width = CType(-663923275, Integer)
        '
        'CodigoDataGridViewTextBoxColumn
        '
        Me.CodigoDataGridViewTextBoxColumn.DataPropertyName = "codigo"
        Me.CodigoDataGridViewTextBoxColumn.HeaderText = "Código"
        Me.CodigoDataGridViewTextBoxColumn.MinimumWidth = CType(-193032973, Integer)
        Me.CodigoDataGridViewTextBoxColumn.Name = "CodigoDataGridViewTextBoxColumn"
        Me.CodigoDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(-925947274))
        Me.CodigoDataGridViewTextBoxColumn.Width = CType(-2086211811, Integer)
        '
        'ProductoDataGridViewTextBoxColumn
        '
        Me.ProductoDataGridViewTextBoxColumn.DataPropertyName = "producto"
        Me.ProductoDataGridViewTextBoxColumn.HeaderText = "Producto"
        Me.ProductoDataGridViewTextBoxColumn.MinimumWidth = CType(1992141285, Integer)
        Me.ProductoDataGridViewTextBoxColumn.Name = "ProductoDataGridViewTextBoxColumn"
        Me.ProductoDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(-1847870175))
        Me.ProductoDataGridViewTextBoxColumn.Width = CType(-1887091452, Integer)
        '
        'ProcesoDataGridViewTextBoxColumn
        '
        Me.ProcesoDataGridViewTextBoxColumn.DataPropertyName = "proceso"
        Me.ProcesoDataGridViewTextBoxColumn.HeaderText = "proceso"
        Me.ProcesoDataGridViewTextBoxColumn.MinimumWidth = CType(1127107977, Integer)
        Me.ProcesoDataGridViewTextBoxColumn.Name = "ProcesoDataGridViewTextBoxColumn"
        Me.ProcesoDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(1334230626))
        Me.ProcesoDataGridViewTextBoxColumn.Visible = CBool(Fix(536728308))
        Me.ProcesoDataGridViewTextBoxColumn.Width = CType(-890897307, Integer)
        '
        'AvanceDataGridViewTextBoxColumn
        '
        Me.AvanceDataGridViewTextBoxColumn.DataPropertyName = "avance"
        Me.AvanceDataGridViewTextBoxColumn.HeaderText = "Avance"
        Me.AvanceDataGridViewTextBoxColumn.MinimumWidth = CType(881754059, Integer)
        Me.AvanceDataGridViewTextBoxColumn.Name = "AvanceDataGridViewTextBoxColumn"
        Me.AvanceDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(1869483414))
        Me.AvanceDataGridViewTextBoxColumn.Width = CType(677336075, Integer)
        '
        'CantidadDataGridViewTextBoxColumn
        '
        Me.CantidadDataGridViewTextBoxColumn.AutoSizeMode = CType(300797520, System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.CantidadDataGridViewTextBoxColumn.DataPropertyName = "cantidad"
        DataGridViewCellStyle7.Alignment = CType(-1530033239, System.Windows.Forms.DataGridViewContentAlignment)
        Me.CantidadDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.CantidadDataGridViewTextBoxColumn.HeaderText = "Porcentaje"
        Me.CantidadDataGridViewTextBoxColumn.MinimumWidth = CType(688729008, Integer)
        Me.CantidadDataGridViewTextBoxColumn.Name = "CantidadDataGridViewTextBoxColumn"
        Me.CantidadDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(556215393))
        '
        'EntregadoDataGridViewTextBoxColumn
        '
        Me.EntregadoDataGridViewTextBoxColumn.DataPropertyName = "entregado"
        Me.EntregadoDataGridViewTextBoxColumn.HeaderText = "entregado"
        Me.EntregadoDataGridViewTextBoxColumn.MinimumWidth = CType(-1530033567, Integer)
        Me.EntregadoDataGridViewTextBoxColumn.Name = "EntregadoDataGridViewTextBoxColumn"
        Me.EntregadoDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(1750319269))
        Me.EntregadoDataGridViewTextBoxColumn.Visible = CBool(Fix(-193033077))
        Me.EntregadoDataGridViewTextBoxColumn.Width = CType(1200557475, Integer)
        '
        'EstatusDataGridViewTextBoxColumn
        '
        Me.EstatusDataGridViewTextBoxColumn.DataPropertyName = "estatus"
        Me.EstatusDataGridViewTextBoxColumn.HeaderText = "estatus"
        Me.EstatusDataGridViewTextBoxColumn.MinimumWidth = CType(1768944504, Integer)
        Me.EstatusDataGridViewTextBoxColumn.Name = "EstatusDataGridViewTextBoxColumn"
        Me.EstatusDataGridViewTextBoxColumn.ReadOnly = CBool(Fix(300797475))
        Me.EstatusDataGridViewTextBoxColumn.Visible = CBool(Fix(300797472))
        Me.EstatusDataGridViewTextBoxColumn.Width = CType(-1767657492, Integer)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.MinimumWidth = CType(-165766709, Integer)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = CType(1008511694, Integer)
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = CType(-1705517140, System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn2.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = CType(-1491481924, Integer)
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ordpro"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ordpro"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = CType(-1011542901, Integer)
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = CType(1127107903, Integer)
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "codigo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "codigo"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = CType(1041980283, Integer)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = CType(765856585, Integer)
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "producto"
        Me.DataGridViewTextBoxColumn5.HeaderText = "producto"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = CType(-594934841, Integer)
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = CType(1041980301, Integer)
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "proceso"
        Me.DataGridViewTextBoxColumn6.HeaderText = "proceso"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = CType(-1650827501, Integer)
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = CType(-774706189, Integer)
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "avance"
        Me.DataGridViewTextBoxColumn7.HeaderText = "avance"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = CType(-773507877, Integer)
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = CType(-81438186, Integer)
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "cantidad"
        Me.DataGridViewTextBoxColumn8.HeaderText = "cantidad"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = CType(-508456459, Integer)
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = CBool(Fix(-1968411747))
        Me.DataGridViewTextBoxColumn8.Width = CType(-594934955, Integer)
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "entregado"
        Me.DataGridViewTextBoxColumn9.HeaderText = "entregado"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = CType(-2086212467, Integer)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = CBool(Fix(709271397))
        Me.DataGridViewTextBoxColumn9.Width = CType(-400113237, Integer)
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "estatus"
        Me.DataGridViewTextBoxColumn10.HeaderText = "estatus"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = CType(728661819, Integer)
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = CType(-81437828, Integer)
        '
        'FrmGen29
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = CType(378191689, System.Windows.Forms.AutoScaleMode)
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(-727167119, -727166575)
        Me.Controls.Add(Me.pnlGrafico)
        Me.Controls.Add(Me.pnlFiltro)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.ChartEstadisticas)
        Me.Name = "FrmGen29"
        Me.Text = "FrmGen29"
        CType(Me.ChartEstadisticas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(CType(160376492, Boolean))
        Me.pnlMenu.PerformLayout()
        CType(Me.nudAnio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(CType(1379054386, Boolean))
        Me.pnlFiltro.PerformLayout()
        CType(Me.nudAnio2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(CType(881754051, Boolean))
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(CType(1334230625, Boolean))
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(CType(-1240635966, Boolean))
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip7.ResumeLayout(CType(-2086212475, Boolean))
        Me.ToolStrip7.PerformLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsReportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrafico.ResumeLayout(CType(1750319266, Boolean))
        CType(Me.dgvProceso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(CType(562154403, Boolean))

    End Sub
End Class
