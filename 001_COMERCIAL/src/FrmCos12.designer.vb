Partial Class FrmCos12
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.PicMsg = New System.Windows.Forms.PictureBox()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.tsMenu = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerar = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.grb01 = New System.Windows.Forms.GroupBox()
        Me.rdbInventario = New System.Windows.Forms.RadioButton()
        Me.rdbKardex = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudAnio = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlTransac = New System.Windows.Forms.Panel()
        Me.prbDetalle = New System.Windows.Forms.ProgressBar()
        Me.prbProceso = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pcbProceso = New System.Windows.Forms.PictureBox()
        Me.dgvValorClasif = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdValorClas = New System.Windows.Forms.DataGridViewImageColumn()
        Me.idSelec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbMes = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlMP = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarSerieDev = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarSerieDev = New System.Windows.Forms.ToolStripButton()
        Me.tsbAgregarSerie = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dgvMp = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdValorClasif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bgwProgress = New System.ComponentModel.BackgroundWorker()
        Me.pnlDistri = New System.Windows.Forms.Panel()
        Me.lblClasif = New System.Windows.Forms.Label()
        Me.chkLisClasif = New System.Windows.Forms.CheckedListBox()
        Me.dgvProrrateo = New System.Windows.Forms.DataGridView()
        Me.cMP01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMP02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMP03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCostoTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMP04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMP05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMP06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdMovi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFolio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cServicio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClaveServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSumas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSumaf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSumaFact = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSumasS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFVE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCostoUn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodigoProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodigoServicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cKgs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvServicios = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cExist = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelecion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFveServ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlMsg.SuspendLayout()
        CType(Me.PicMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.tsMenu.SuspendLayout()
        Me.grb01.SuspendLayout()
        CType(Me.nudAnio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTransac.SuspendLayout()
        CType(Me.pcbProceso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvValorClasif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMP.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dgvMp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDistri.SuspendLayout()
        CType(Me.dgvProrrateo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvServicios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMsg
        '
        Me.pnlMsg.BackColor = System.Drawing.Color.Transparent
        Me.pnlMsg.BackgroundImage = My.Resources.Resources.BarraI
        Me.pnlMsg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlMsg.Controls.Add(Me.PicMsg)
        Me.pnlMsg.Controls.Add(Me.LblInfo)
        Me.pnlMsg.Location = New System.Drawing.Point(1, 518)
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Size = New System.Drawing.Size(796, 40)
        Me.pnlMsg.TabIndex = 3
        '
        'PicMsg
        '
        Me.PicMsg.BackColor = System.Drawing.Color.Transparent
        Me.PicMsg.Image = My.Resources.Resources.Info
        Me.PicMsg.Location = New System.Drawing.Point(5, 6)
        Me.PicMsg.Name = "PicMsg"
        Me.PicMsg.Size = New System.Drawing.Size(24, 24)
        Me.PicMsg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicMsg.TabIndex = 1
        Me.PicMsg.TabStop = False
        '
        'LblInfo
        '
        Me.LblInfo.AutoSize = True
        Me.LblInfo.BackColor = System.Drawing.Color.Transparent
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.ForeColor = System.Drawing.Color.Tomato
        Me.LblInfo.Location = New System.Drawing.Point(35, 10)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(15, 16)
        Me.LblInfo.TabIndex = 0
        Me.LblInfo.Text = "a"
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoSize = True
        Me.pnlMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMenu.Controls.Add(Me.tsMenu)
        Me.pnlMenu.Location = New System.Drawing.Point(2, 2)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(796, 57)
        Me.pnlMenu.TabIndex = 0
        '
        'tsMenu
        '
        Me.tsMenu.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tsMenu.BackgroundImage = My.Resources.Resources.BarraM
        Me.tsMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMenu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.tsbGenerar, Me.tsbSalir})
        Me.tsMenu.Location = New System.Drawing.Point(0, 0)
        Me.tsMenu.Name = "tsMenu"
        Me.tsMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMenu.Size = New System.Drawing.Size(794, 55)
        Me.tsMenu.TabIndex = 0
        Me.tsMenu.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.CentroCostos
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 52)
        Me.ToolStripButton1.Text = "Calculo"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'tsbGenerar
        '
        Me.tsbGenerar.Image = My.Resources.Resources.centroCos
        Me.tsbGenerar.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tsbGenerar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerar.Name = "tsbGenerar"
        Me.tsbGenerar.Size = New System.Drawing.Size(92, 52)
        Me.tsbGenerar.Text = "Dist. de Gastos"
        Me.tsbGenerar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbGenerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbGenerar.ToolTipText = "Calcular"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.salir
        Me.tsbSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(52, 52)
        Me.tsbSalir.Text = "  Salir "
        Me.tsbSalir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'grb01
        '
        Me.grb01.Controls.Add(Me.rdbInventario)
        Me.grb01.Controls.Add(Me.rdbKardex)
        Me.grb01.Controls.Add(Me.Label1)
        Me.grb01.Controls.Add(Me.nudAnio)
        Me.grb01.Controls.Add(Me.GroupBox1)
        Me.grb01.Controls.Add(Me.pcbProceso)
        Me.grb01.Controls.Add(Me.dgvValorClasif)
        Me.grb01.Controls.Add(Me.cmbMes)
        Me.grb01.Controls.Add(Me.Label7)
        Me.grb01.Location = New System.Drawing.Point(12, 65)
        Me.grb01.Name = "grb01"
        Me.grb01.Size = New System.Drawing.Size(776, 300)
        Me.grb01.TabIndex = 1
        Me.grb01.TabStop = False
        '
        'rdbInventario
        '
        Me.rdbInventario.AutoSize = True
        Me.rdbInventario.Location = New System.Drawing.Point(300, 42)
        Me.rdbInventario.Name = "rdbInventario"
        Me.rdbInventario.Size = New System.Drawing.Size(188, 17)
        Me.rdbInventario.TabIndex = 3
        Me.rdbInventario.TabStop = True
        Me.rdbInventario.Text = "Existencias sistema Administrativo"
        Me.rdbInventario.UseVisualStyleBackColor = True
        '
        'rdbKardex
        '
        Me.rdbKardex.AutoSize = True
        Me.rdbKardex.Checked = True
        Me.rdbKardex.Location = New System.Drawing.Point(300, 20)
        Me.rdbKardex.Name = "rdbKardex"
        Me.rdbKardex.Size = New System.Drawing.Size(171, 17)
        Me.rdbKardex.TabIndex = 2
        Me.rdbKardex.TabStop = True
        Me.rdbKardex.Text = "Existencias cálculo Producción"
        Me.rdbKardex.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Año"
        '
        'nudAnio
        '
        Me.nudAnio.Location = New System.Drawing.Point(47, 19)
        Me.nudAnio.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudAnio.Name = "nudAnio"
        Me.nudAnio.Size = New System.Drawing.Size(60, 20)
        Me.nudAnio.TabIndex = 0
        Me.nudAnio.Value = New Decimal(New Integer() {2019, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlTransac)
        Me.GroupBox1.Location = New System.Drawing.Point(430, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 100)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'pnlTransac
        '
        Me.pnlTransac.BackColor = System.Drawing.Color.White
        Me.pnlTransac.Controls.Add(Me.prbDetalle)
        Me.pnlTransac.Controls.Add(Me.prbProceso)
        Me.pnlTransac.Controls.Add(Me.Label2)
        Me.pnlTransac.Location = New System.Drawing.Point(0, 19)
        Me.pnlTransac.Name = "pnlTransac"
        Me.pnlTransac.Size = New System.Drawing.Size(324, 75)
        Me.pnlTransac.TabIndex = 0
        '
        'prbDetalle
        '
        Me.prbDetalle.Location = New System.Drawing.Point(10, 50)
        Me.prbDetalle.Name = "prbDetalle"
        Me.prbDetalle.Size = New System.Drawing.Size(304, 15)
        Me.prbDetalle.TabIndex = 2
        '
        'prbProceso
        '
        Me.prbProceso.Location = New System.Drawing.Point(10, 28)
        Me.prbProceso.Name = "prbProceso"
        Me.prbProceso.Size = New System.Drawing.Size(304, 15)
        Me.prbProceso.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SteelBlue
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(322, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Proceso"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pcbProceso
        '
        Me.pcbProceso.Image = My.Resources.Resources.loading
        Me.pcbProceso.Location = New System.Drawing.Point(560, 180)
        Me.pcbProceso.Name = "pcbProceso"
        Me.pcbProceso.Size = New System.Drawing.Size(60, 60)
        Me.pcbProceso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcbProceso.TabIndex = 6
        Me.pcbProceso.TabStop = False
        Me.pcbProceso.Visible = False
        '
        'dgvValorClasif
        '
        Me.dgvValorClasif.AllowUserToAddRows = False
        Me.dgvValorClasif.AllowUserToDeleteRows = False
        Me.dgvValorClasif.AllowUserToResizeColumns = False
        Me.dgvValorClasif.AllowUserToResizeRows = False
        Me.dgvValorClasif.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvValorClasif.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvValorClasif.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvValorClasif.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvValorClasif.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.cIdValorClas, Me.idSelec, Me.idVal})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvValorClasif.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvValorClasif.Location = New System.Drawing.Point(15, 70)
        Me.dgvValorClasif.Name = "dgvValorClasif"
        Me.dgvValorClasif.RowHeadersVisible = False
        Me.dgvValorClasif.RowHeadersWidth = 51
        Me.dgvValorClasif.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvValorClasif.Size = New System.Drawing.Size(400, 220)
        Me.dgvValorClasif.TabIndex = 4
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn46.HeaderText = "Sec."
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn46.Width = 40
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Valor Clasificación"
        Me.DataGridViewTextBoxColumn48.Name = "Valor"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn48.Width = 250
        '
        'cIdValorClas
        '
        Me.cIdValorClas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cIdValorClas.HeaderText = "Selec."
        Me.cIdValorClas.Name = "cIdValorClas"
        Me.cIdValorClas.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cIdValorClas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'idSelec
        '
        Me.idSelec.HeaderText = "idselec"
        Me.idSelec.Name = "idSelec"
        Me.idSelec.Visible = False
        '
        'idVal
        '
        Me.idVal.HeaderText = "idVal"
        Me.idVal.Name = "idVal"
        Me.idVal.Visible = False
        '
        'cmbMes
        '
        Me.cmbMes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbMes.DisplayMember = "folio"
        Me.cmbMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMes.FormattingEnabled = True
        Me.cmbMes.Location = New System.Drawing.Point(158, 19)
        Me.cmbMes.Name = "cmbMes"
        Me.cmbMes.Size = New System.Drawing.Size(121, 21)
        Me.cmbMes.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(125, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Mes"
        '
        'pnlMP
        '
        Me.pnlMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMP.Controls.Add(Me.Panel29)
        Me.pnlMP.Controls.Add(Me.GroupBox7)
        Me.pnlMP.Location = New System.Drawing.Point(150, 130)
        Me.pnlMP.Name = "pnlMP"
        Me.pnlMP.Size = New System.Drawing.Size(500, 350)
        Me.pnlMP.TabIndex = 2
        Me.pnlMP.Visible = False
        '
        'Panel29
        '
        Me.Panel29.AutoSize = True
        Me.Panel29.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel29.Controls.Add(Me.Label31)
        Me.Panel29.Controls.Add(Me.ToolStrip10)
        Me.Panel29.Location = New System.Drawing.Point(0, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(498, 55)
        Me.Panel29.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(300, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(190, 32)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Carga de costo inicial"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip10
        '
        Me.ToolStrip10.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptarSerieDev, Me.tsbCancelarSerieDev, Me.tsbAgregarSerie, Me.ToolStripSeparator7})
        Me.ToolStrip10.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip10.Size = New System.Drawing.Size(180, 55)
        Me.ToolStrip10.TabIndex = 0
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'tsbAceptarSerieDev
        '
        Me.tsbAceptarSerieDev.Image = My.Resources.Resources.si
        Me.tsbAceptarSerieDev.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.tsbAceptarSerieDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAceptarSerieDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptarSerieDev.Name = "tsbAceptarSerieDev"
        Me.tsbAceptarSerieDev.Size = New System.Drawing.Size(52, 52)
        Me.tsbAceptarSerieDev.Text = "Aceptar"
        Me.tsbAceptarSerieDev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCancelarSerieDev
        '
        Me.tsbCancelarSerieDev.Image = My.Resources.Resources.receipt_excel_text
        Me.tsbCancelarSerieDev.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbCancelarSerieDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCancelarSerieDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelarSerieDev.Name = "tsbCancelarSerieDev"
        Me.tsbCancelarSerieDev.Size = New System.Drawing.Size(57, 52)
        Me.tsbCancelarSerieDev.Text = "Importar"
        Me.tsbCancelarSerieDev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbCancelarSerieDev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbAgregarSerie
        '
        Me.tsbAgregarSerie.Image = My.Resources.Resources.cards_stack
        Me.tsbAgregarSerie.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tsbAgregarSerie.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAgregarSerie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarSerie.Name = "tsbAgregarSerie"
        Me.tsbAgregarSerie.Size = New System.Drawing.Size(59, 52)
        Me.tsbAgregarSerie.Text = "  Agregar"
        Me.tsbAgregarSerie.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAgregarSerie.ToolTipText = "Agregar"
        Me.tsbAgregarSerie.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 55)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dgvMp)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 58)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(492, 285)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        '
        'dgvMp
        '
        Me.dgvMp.AllowUserToAddRows = False
        Me.dgvMp.AllowUserToDeleteRows = False
        Me.dgvMp.AllowUserToResizeColumns = False
        Me.dgvMp.AllowUserToResizeRows = False
        Me.dgvMp.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvMp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvMp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvMp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.cSelec, Me.DataGridViewTextBoxColumn6, Me.cIdProd, Me.cIdValorClasif})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMp.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvMp.Location = New System.Drawing.Point(3, 16)
        Me.dgvMp.Name = "dgvMp"
        Me.dgvMp.RowHeadersVisible = False
        Me.dgvMp.RowHeadersWidth = 51
        Me.dgvMp.Size = New System.Drawing.Size(486, 266)
        Me.dgvMp.TabIndex = 0
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn45.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Width = 80
        '
        'cSelec
        '
        Me.cSelec.HeaderText = "Materia Prima"
        Me.cSelec.Name = "cSelec"
        Me.cSelec.ReadOnly = True
        Me.cSelec.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn6.HeaderText = "Costo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cIdProd
        '
        Me.cIdProd.HeaderText = "idProducto"
        Me.cIdProd.Name = "cIdProd"
        Me.cIdProd.Visible = False
        '
        'cIdValorClasif
        '
        Me.cIdValorClasif.HeaderText = "Valor Clasif"
        Me.cIdValorClasif.Name = "cIdValorClasif"
        Me.cIdValorClasif.Visible = False
        '
        'pnlDistri
        '
        Me.pnlDistri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDistri.Controls.Add(Me.lblClasif)
        Me.pnlDistri.Controls.Add(Me.chkLisClasif)
        Me.pnlDistri.Controls.Add(Me.dgvProrrateo)
        Me.pnlDistri.Controls.Add(Me.dgvServicios)
        Me.pnlDistri.Controls.Add(Me.Panel2)
        Me.pnlDistri.Location = New System.Drawing.Point(1, 90)
        Me.pnlDistri.Name = "pnlDistri"
        Me.pnlDistri.Size = New System.Drawing.Size(796, 420)
        Me.pnlDistri.TabIndex = 4
        Me.pnlDistri.Visible = False
        '
        'lblClasif
        '
        Me.lblClasif.BackColor = System.Drawing.Color.Transparent
        Me.lblClasif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClasif.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblClasif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasif.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblClasif.Location = New System.Drawing.Point(560, 65)
        Me.lblClasif.Name = "lblClasif"
        Me.lblClasif.Size = New System.Drawing.Size(230, 23)
        Me.lblClasif.TabIndex = 4
        Me.lblClasif.Text = " Clasificación"
        Me.lblClasif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClasif.Visible = False
        '
        'chkLisClasif
        '
        Me.chkLisClasif.FormattingEnabled = True
        Me.chkLisClasif.Location = New System.Drawing.Point(560, 90)
        Me.chkLisClasif.Name = "chkLisClasif"
        Me.chkLisClasif.Size = New System.Drawing.Size(230, 184)
        Me.chkLisClasif.TabIndex = 3
        Me.chkLisClasif.Visible = False
        '
        'dgvProrrateo
        '
        Me.dgvProrrateo.AllowUserToAddRows = False
        Me.dgvProrrateo.AllowUserToDeleteRows = False
        Me.dgvProrrateo.AllowUserToResizeColumns = False
        Me.dgvProrrateo.AllowUserToResizeRows = False
        Me.dgvProrrateo.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvProrrateo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProrrateo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.dgvProrrateo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProrrateo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cMP01, Me.cMP02, Me.cMP03, Me.cCostoTotal, Me.cMP04, Me.cMP05, Me.cMP06, Me.cIdMovi, Me.idDocumento, Me.cFolio, Me.cServicio, Me.cClaveServicio, Me.cServicio1, Me.cSumas, Me.cSumaf, Me.cSumaFact, Me.cSumasS, Me.cFVE, Me.cCodigoProducto, Me.cCodigoServicio, Me.cCostoUn, Me.cKgs})
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProrrateo.DefaultCellStyle = DataGridViewCellStyle37
        Me.dgvProrrateo.Location = New System.Drawing.Point(5, 300)
        Me.dgvProrrateo.Name = "dgvProrrateo"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProrrateo.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvProrrateo.RowHeadersVisible = False
        Me.dgvProrrateo.RowHeadersWidth = 51
        Me.dgvProrrateo.Size = New System.Drawing.Size(786, 115)
        Me.dgvProrrateo.TabIndex = 2
        Me.dgvProrrateo.Visible = False
        '
        'cMP01
        '
        Me.cMP01.DataPropertyName = "codigMC"
        Me.cMP01.HeaderText = "Orden de Producción"
        Me.cMP01.Name = "OP"
        '
        'cMP02
        '
        Me.cMP02.DataPropertyName = "nombrMC"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cMP02.DefaultCellStyle = DataGridViewCellStyle26
        Me.cMP02.HeaderText = "Código"
        Me.cMP02.Name = "cMP02"
        Me.cMP02.ReadOnly = True
        Me.cMP02.Width = 80
        '
        'cMP03
        '
        Me.cMP03.DataPropertyName = "factoMC"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N3"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.cMP03.DefaultCellStyle = DataGridViewCellStyle28
        Me.cMP03.HeaderText = "Producto"
        Me.cMP03.Name = "cMP03"
        Me.cMP03.Width = 200
        '
        'cCostoTotal
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCostoTotal.DefaultCellStyle = DataGridViewCellStyle29
        Me.cCostoTotal.HeaderText = "Costo Unidad"
        Me.cCostoTotal.Name = "cCostoTotal"
        Me.cCostoTotal.Width = 90
        '
        'cMP04
        '
        Me.cMP04.DataPropertyName = "unimeMC"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMP04.DefaultCellStyle = DataGridViewCellStyle30
        Me.cMP04.HeaderText = "Unidades Producidas"
        Me.cMP04.Name = "Cantidad"
        Me.cMP04.Width = 90
        '
        'cMP05
        '
        Me.cMP05.DataPropertyName = "CostoMC"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMP05.DefaultCellStyle = DataGridViewCellStyle31
        Me.cMP05.HeaderText = "Costo orden"
        Me.cMP05.Name = "cMP05"
        Me.cMP05.ReadOnly = True
        Me.cMP05.Width = 90
        '
        'cMP06
        '
        Me.cMP06.DataPropertyName = "imporMC"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMP06.DefaultCellStyle = DataGridViewCellStyle32
        Me.cMP06.HeaderText = "Factor"
        Me.cMP06.Name = "Factor"
        Me.cMP06.Width = 80
        '
        'cIdMovi
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cIdMovi.DefaultCellStyle = DataGridViewCellStyle33
        Me.cIdMovi.HeaderText = "Resultado"
        Me.cIdMovi.Name = "sUnitario"
        '
        'idDocumento
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.idDocumento.DefaultCellStyle = DataGridViewCellStyle41
        Me.idDocumento.HeaderText = "Composición"
        Me.idDocumento.Name = "subtotal"
        '
        'cFolio
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cFolio.DefaultCellStyle = DataGridViewCellStyle42
        Me.cFolio.HeaderText = "Distribución"
        Me.cFolio.Name = "Total"
        Me.cFolio.Width = 90
        '
        'cServicio
        '
        Me.cServicio.HeaderText = "Servicio"
        Me.cServicio.Name = "Servicio"
        '
        'cServicio1
        '
        Me.cServicio1.HeaderText = "Servicio siguiente"
        Me.cServicio1.Name = "Servicio1"
        '
        'cClaveServicio
        '
        Me.cClaveServicio.HeaderText = "Clave Servicio"
        Me.cClaveServicio.Name = "Clave Servicio"
        '
        'cSumas
        '
        Me.cSumas.HeaderText = "Sumas"
        Me.cSumas.Name = "sumas"
        '
        'cSumaf
        '
        Me.cSumaf.HeaderText = "Suma"
        Me.cSumaf.Name = "sumaf"
        '
        'cSumaFact
        '
        Me.cSumaFact.HeaderText = "Suma factor"
        Me.cSumaFact.Name = "sumaFact"
        '
        'cSumasS
        '
        Me.cSumasS.HeaderText = "Suma servicio"
        Me.cSumasS.Name = "sumasS"
        '
        'cFVE
        '
        Me.cFVE.HeaderText = "FVE"
        Me.cFVE.Name = "FVE"
        '
        'cCostoUn
        '
        Me.cCostoUn.HeaderText = "Costo Un. del servicio"
        Me.cCostoUn.Name = "Costo Un."
        '
        'cCodigoProducto
        '
        Me.cCodigoProducto.HeaderText = "Código producto"
        Me.cCodigoProducto.Name = "cCodigoProducto"
        '
        'cCodigoServicio
        '
        Me.cCodigoServicio.HeaderText = "Código servicio"
        Me.cCodigoServicio.Name = "cCodigoServicio"
        '
        'cKgs
        '
        Me.cKgs.HeaderText = "Kgs"
        Me.cKgs.Name = "Kgs"
        '
        'dgvServicios
        '
        Me.dgvServicios.AllowUserToAddRows = False
        Me.dgvServicios.AllowUserToDeleteRows = False
        Me.dgvServicios.AllowUserToResizeColumns = False
        Me.dgvServicios.AllowUserToResizeRows = False
        Me.dgvServicios.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvServicios.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvServicios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.dgvServicios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvServicios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn11, Me.cExist, Me.DataGridViewTextBoxColumn12, Me.cSelecion, Me.CImporte, Me.cFveServ, Me.cCantidad})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvServicios.DefaultCellStyle = DataGridViewCellStyle59
        Me.dgvServicios.Location = New System.Drawing.Point(5, 65)
        Me.dgvServicios.MultiSelect = False
        Me.dgvServicios.Name = "dgvServicios"
        Me.dgvServicios.RowHeadersVisible = False
        Me.dgvServicios.RowHeadersWidth = 51
        Me.dgvServicios.Size = New System.Drawing.Size(550, 230)
        Me.dgvServicios.TabIndex = 1
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn31.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "codigMC"
        Me.DataGridViewTextBoxColumn11.FillWeight = 141.1765!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Servicio"
        Me.DataGridViewTextBoxColumn11.Name = "servicio"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 200
        '
        'cExist
        '
        Me.cExist.FillWeight = 58.82353!
        Me.cExist.HeaderText = "Selecc."
        Me.cExist.MinimumWidth = 30
        Me.cExist.Name = "cExist"
        Me.cExist.ReadOnly = True
        Me.cExist.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cExist.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cExist.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "nombrMC"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn12.HeaderText = "idProducto"
        Me.DataGridViewTextBoxColumn12.Name = "idservicio"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 100
        '
        'cSelecion
        '
        Me.cSelecion.HeaderText = "Seleccion"
        Me.cSelecion.Name = "cSelecion"
        Me.cSelecion.Visible = False
        '
        'CImporte
        '
        Me.CImporte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CImporte.DefaultCellStyle = DataGridViewCellStyle68
        Me.CImporte.HeaderText = "Importe"
        Me.CImporte.Name = "importe"
        '
        'cFveServ
        '
        Me.cFveServ.HeaderText = "FVE"
        Me.cFveServ.Name = "fve"
        Me.cFveServ.Width = 50
        '
        'cCantidad
        '
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cantidad"
        Me.cCantidad.Width = 60
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ToolStrip1)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(794, 58)
        Me.Panel2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(560, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 40)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Distribución de gastos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por factor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton5, Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(280, 55)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.si
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton2.Text = "Aceptar"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(61, 52)
        Me.ToolStripButton5.Text = "Consultar"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources.recur
        Me.ToolStripButton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton4.Text = "Clasif"
        Me.ToolStripButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.cross
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(57, 52)
        Me.ToolStripButton3.Text = "Cancelar"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sec."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Valor Clasificación"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "idselec"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "idVal"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 250
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn8.HeaderText = "Costo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "idProducto"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Valor Clasif"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "factoMC"
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle78.Format = "N3"
        DataGridViewCellStyle78.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn13.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn14.HeaderText = "Costo Unidad"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 90
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "unimeMC"
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn15.HeaderText = "Unidades Producidas"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 90
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "CostoMC"
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn16.HeaderText = "Costo orden"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 90
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "imporMC"
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn17.HeaderText = "Factor"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn18.HeaderText = "Resultado"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn19.HeaderText = "Composición"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn20.HeaderText = "Distribución"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn21.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "codigMC"
        Me.DataGridViewTextBoxColumn22.FillWeight = 141.1765!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Servicio"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 300
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "nombrMC"
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn23.HeaderText = "idProducto"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 100
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Seleccion"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn25.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'FrmCos12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.pnlDistri)
        Me.Controls.Add(Me.pnlMsg)
        Me.Controls.Add(Me.pnlMP)
        Me.Controls.Add(Me.grb01)
        Me.Controls.Add(Me.pnlMenu)
        Me.Name = "FrmCos12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmCos12"
        Me.pnlMsg.ResumeLayout(False)
        Me.pnlMsg.PerformLayout()
        CType(Me.PicMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.tsMenu.ResumeLayout(False)
        Me.tsMenu.PerformLayout()
        Me.grb01.ResumeLayout(False)
        Me.grb01.PerformLayout()
        CType(Me.nudAnio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlTransac.ResumeLayout(False)
        CType(Me.pcbProceso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvValorClasif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMP.ResumeLayout(False)
        Me.pnlMP.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dgvMp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDistri.ResumeLayout(False)
        Me.pnlDistri.PerformLayout()
        CType(Me.dgvProrrateo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvServicios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
