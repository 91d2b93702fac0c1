<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUti03
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUti03))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlConsolida = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rdbFolios = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbFolioFinal = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbFolioInicio = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rdbFecha = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dtpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.dtpFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.grbBotones = New System.Windows.Forms.GroupBox()
        Me.btnRegresaTodo = New System.Windows.Forms.Button()
        Me.btnRegresaUno = New System.Windows.Forms.Button()
        Me.btnAgregaTodo = New System.Windows.Forms.Button()
        Me.btnAgregaUno = New System.Windows.Forms.Button()
        Me.rdbSeleccion = New System.Windows.Forms.RadioButton()
        Me.dgvDestino = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFuente = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptar = New System.Windows.Forms.ToolStripButton()
        Me.tsbConsolidaCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.pnlConsolida.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grbBotones.SuspendLayout()
        CType(Me.dgvDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFuente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlConsolida
        '
        Me.pnlConsolida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConsolida.Controls.Add(Me.GroupBox6)
        Me.pnlConsolida.Controls.Add(Me.GroupBox7)
        Me.pnlConsolida.Controls.Add(Me.GroupBox8)
        Me.pnlConsolida.Controls.Add(Me.Panel25)
        Me.pnlConsolida.Location = New System.Drawing.Point(0, 0)
        Me.pnlConsolida.Name = "pnlConsolida"
        Me.pnlConsolida.Size = New System.Drawing.Size(1132, 616)
        Me.pnlConsolida.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rdbFolios)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.cmbFolioFinal)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.cmbFolioInicio)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Location = New System.Drawing.Point(279, 27)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(573, 123)
        Me.GroupBox6.TabIndex = 161
        Me.GroupBox6.TabStop = False
        '
        'rdbFolios
        '
        Me.rdbFolios.BackColor = System.Drawing.Color.Transparent
        Me.rdbFolios.BackgroundImage = My.Resources.Resources.degradado2
        Me.rdbFolios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rdbFolios.Checked = True
        Me.rdbFolios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFolios.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.rdbFolios.Location = New System.Drawing.Point(60, -1)
        Me.rdbFolios.Name = "rdbFolios"
        Me.rdbFolios.Size = New System.Drawing.Size(108, 30)
        Me.rdbFolios.TabIndex = 3
        Me.rdbFolios.TabStop = True
        Me.rdbFolios.Text = "Rango de folios"
        Me.rdbFolios.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(323, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Ord. de Prod"
        '
        'cmbFolioFinal
        '
        Me.cmbFolioFinal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFolioFinal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFolioFinal.DisplayMember = "Cfolio"
        Me.cmbFolioFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFolioFinal.FormattingEnabled = True
        Me.cmbFolioFinal.Location = New System.Drawing.Point(109, 70)
        Me.cmbFolioFinal.Name = "cmbFolioFinal"
        Me.cmbFolioFinal.Size = New System.Drawing.Size(198, 21)
        Me.cmbFolioFinal.TabIndex = 1
        Me.cmbFolioFinal.ValueMember = "posic"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(77, 74)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "Hasta:"
        '
        'cmbFolioInicio
        '
        Me.cmbFolioInicio.DisplayMember = "Cfolio"
        Me.cmbFolioInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFolioInicio.FormattingEnabled = True
        Me.cmbFolioInicio.Location = New System.Drawing.Point(109, 43)
        Me.cmbFolioInicio.Name = "cmbFolioInicio"
        Me.cmbFolioInicio.Size = New System.Drawing.Size(198, 21)
        Me.cmbFolioInicio.TabIndex = 0
        Me.cmbFolioInicio.ValueMember = "posic"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(77, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "Ord. de Prod."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(21, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Desde:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rdbFecha)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.dtpFechaFin)
        Me.GroupBox7.Controls.Add(Me.dtpFechaIni)
        Me.GroupBox7.Location = New System.Drawing.Point(859, 27)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(269, 123)
        Me.GroupBox7.TabIndex = 160
        Me.GroupBox7.TabStop = False
        '
        'rdbFecha
        '
        Me.rdbFecha.BackColor = System.Drawing.Color.Transparent
        Me.rdbFecha.BackgroundImage = My.Resources.Resources.degradado2
        Me.rdbFecha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rdbFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFecha.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.rdbFecha.Location = New System.Drawing.Point(16, -1)
        Me.rdbFecha.Name = "rdbFecha"
        Me.rdbFecha.Size = New System.Drawing.Size(128, 30)
        Me.rdbFecha.TabIndex = 4
        Me.rdbFecha.TabStop = True
        Me.rdbFecha.Text = "Rango por Fecha"
        Me.rdbFecha.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(42, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Fecha Fin"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(26, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Fecha Inicio"
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFin.Location = New System.Drawing.Point(100, 69)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(150, 20)
        Me.dtpFechaFin.TabIndex = 1
        '
        'dtpFechaIni
        '
        Me.dtpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaIni.Location = New System.Drawing.Point(100, 43)
        Me.dtpFechaIni.Name = "dtpFechaIni"
        Me.dtpFechaIni.Size = New System.Drawing.Size(150, 20)
        Me.dtpFechaIni.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.grbBotones)
        Me.GroupBox8.Controls.Add(Me.rdbSeleccion)
        Me.GroupBox8.Controls.Add(Me.dgvDestino)
        Me.GroupBox8.Controls.Add(Me.dgvFuente)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 26)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1126, 571)
        Me.GroupBox8.TabIndex = 137
        Me.GroupBox8.TabStop = False
        '
        'grbBotones
        '
        Me.grbBotones.Controls.Add(Me.btnRegresaTodo)
        Me.grbBotones.Controls.Add(Me.btnRegresaUno)
        Me.grbBotones.Controls.Add(Me.btnAgregaTodo)
        Me.grbBotones.Controls.Add(Me.btnAgregaUno)
        Me.grbBotones.Location = New System.Drawing.Point(441, 52)
        Me.grbBotones.Name = "grbBotones"
        Me.grbBotones.Size = New System.Drawing.Size(259, 471)
        Me.grbBotones.TabIndex = 135
        Me.grbBotones.TabStop = False
        '
        'btnRegresaTodo
        '
        Me.btnRegresaTodo.Image = CType(resources.GetObject("btnRegresaTodo.Image"), System.Drawing.Image)
        Me.btnRegresaTodo.Location = New System.Drawing.Point(16, 374)
        Me.btnRegresaTodo.Name = "btnRegresaTodo"
        Me.btnRegresaTodo.Size = New System.Drawing.Size(230, 46)
        Me.btnRegresaTodo.TabIndex = 140
        Me.btnRegresaTodo.UseVisualStyleBackColor = True
        '
        'btnRegresaUno
        '
        Me.btnRegresaUno.Image = CType(resources.GetObject("btnRegresaUno.Image"), System.Drawing.Image)
        Me.btnRegresaUno.Location = New System.Drawing.Point(16, 324)
        Me.btnRegresaUno.Name = "btnRegresaUno"
        Me.btnRegresaUno.Size = New System.Drawing.Size(230, 44)
        Me.btnRegresaUno.TabIndex = 139
        Me.btnRegresaUno.UseVisualStyleBackColor = True
        '
        'btnAgregaTodo
        '
        Me.btnAgregaTodo.Image = CType(resources.GetObject("btnAgregaTodo.Image"), System.Drawing.Image)
        Me.btnAgregaTodo.Location = New System.Drawing.Point(16, 117)
        Me.btnAgregaTodo.Name = "btnAgregaTodo"
        Me.btnAgregaTodo.Size = New System.Drawing.Size(226, 46)
        Me.btnAgregaTodo.TabIndex = 138
        Me.btnAgregaTodo.UseVisualStyleBackColor = True
        '
        'btnAgregaUno
        '
        Me.btnAgregaUno.Image = CType(resources.GetObject("btnAgregaUno.Image"), System.Drawing.Image)
        Me.btnAgregaUno.Location = New System.Drawing.Point(16, 67)
        Me.btnAgregaUno.Name = "btnAgregaUno"
        Me.btnAgregaUno.Size = New System.Drawing.Size(226, 44)
        Me.btnAgregaUno.TabIndex = 137
        Me.btnAgregaUno.UseVisualStyleBackColor = True
        '
        'rdbSeleccion
        '
        Me.rdbSeleccion.BackColor = System.Drawing.Color.Transparent
        Me.rdbSeleccion.BackgroundImage = My.Resources.Resources.degradado2
        Me.rdbSeleccion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rdbSeleccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSeleccion.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.rdbSeleccion.Location = New System.Drawing.Point(16, -1)
        Me.rdbSeleccion.Name = "rdbSeleccion"
        Me.rdbSeleccion.Size = New System.Drawing.Size(144, 30)
        Me.rdbSeleccion.TabIndex = 5
        Me.rdbSeleccion.TabStop = True
        Me.rdbSeleccion.Text = "Selección libre"
        Me.rdbSeleccion.UseVisualStyleBackColor = False
        '
        'dgvDestino
        '
        Me.dgvDestino.AllowUserToAddRows = False
        Me.dgvDestino.AllowUserToDeleteRows = False
        Me.dgvDestino.AllowUserToResizeColumns = False
        Me.dgvDestino.AllowUserToResizeRows = False
        Me.dgvDestino.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvDestino.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvDestino.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDestino.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvDestino.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDestino.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDestino.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDestino.Location = New System.Drawing.Point(707, 54)
        Me.dgvDestino.Name = "dgvDestino"
        Me.dgvDestino.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDestino.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvDestino.RowHeadersVisible = False
        Me.dgvDestino.RowHeadersWidth = 51
        Me.dgvDestino.Size = New System.Drawing.Size(415, 500)
        Me.dgvDestino.TabIndex = 133
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "folio"
        Me.DataGridViewTextBoxColumn80.HeaderText = "Destino"
        Me.DataGridViewTextBoxColumn80.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "orden"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn81.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn81.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        Me.DataGridViewTextBoxColumn81.Width = 75
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "tipodoc"
        Me.DataGridViewTextBoxColumn82.HeaderText = "Tipo Doc"
        Me.DataGridViewTextBoxColumn82.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Visible = False
        Me.DataGridViewTextBoxColumn82.Width = 102
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn83.HeaderText = "Ident"
        Me.DataGridViewTextBoxColumn83.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Visible = False
        Me.DataGridViewTextBoxColumn83.Width = 75
        '
        'dgvFuente
        '
        Me.dgvFuente.AllowUserToAddRows = False
        Me.dgvFuente.AllowUserToDeleteRows = False
        Me.dgvFuente.AllowUserToResizeColumns = False
        Me.dgvFuente.AllowUserToResizeRows = False
        Me.dgvFuente.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvFuente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvFuente.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFuente.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvFuente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFuente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFuente.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvFuente.Location = New System.Drawing.Point(9, 46)
        Me.dgvFuente.Name = "dgvFuente"
        Me.dgvFuente.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFuente.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvFuente.RowHeadersVisible = False
        Me.dgvFuente.RowHeadersWidth = 51
        Me.dgvFuente.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvFuente.Size = New System.Drawing.Size(415, 508)
        Me.dgvFuente.TabIndex = 0
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "folio"
        Me.DataGridViewTextBoxColumn84.HeaderText = "Fuente"
        Me.DataGridViewTextBoxColumn84.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "orden"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn85.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn85.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Visible = False
        Me.DataGridViewTextBoxColumn85.Width = 75
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "tipodoc"
        Me.DataGridViewTextBoxColumn86.HeaderText = "Tipo Doc"
        Me.DataGridViewTextBoxColumn86.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 92
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn87.HeaderText = "Ident"
        Me.DataGridViewTextBoxColumn87.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn87.Width = 75
        '
        'Panel25
        '
        Me.Panel25.AutoSize = True
        Me.Panel25.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel25.Controls.Add(Me.Label33)
        Me.Panel25.Controls.Add(Me.ToolStrip3)
        Me.Panel25.Location = New System.Drawing.Point(0, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1133, 25)
        Me.Panel25.TabIndex = 109
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label33.Location = New System.Drawing.Point(157, -1)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(818, 22)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Validación de pedidos"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptar, Me.tsbConsolidaCancelar, Me.ToolStripSeparator2})
        Me.ToolStrip3.Location = New System.Drawing.Point(971, -1)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(165, 25)
        Me.ToolStrip3.TabIndex = 10
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbAceptar
        '
        Me.tsbAceptar.Image = My.Resources.Resources.si
        Me.tsbAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbAceptar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptar.Name = "tsbAceptar"
        Me.tsbAceptar.Size = New System.Drawing.Size(76, 22)
        Me.tsbAceptar.Text = "Aceptar"
        Me.tsbAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbConsolidaCancelar
        '
        Me.tsbConsolidaCancelar.Image = My.Resources.Resources.cross
        Me.tsbConsolidaCancelar.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbConsolidaCancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbConsolidaCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbConsolidaCancelar.Name = "tsbConsolidaCancelar"
        Me.tsbConsolidaCancelar.Size = New System.Drawing.Size(86, 22)
        Me.tsbConsolidaCancelar.Text = "Cancelar"
        Me.tsbConsolidaCancelar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbConsolidaCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'FrmUti03
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1138, 619)
        Me.Controls.Add(Me.pnlConsolida)
        Me.Name = "FrmUti03"
        Me.Text = "FrmUti03"
        Me.pnlConsolida.ResumeLayout(False)
        Me.pnlConsolida.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.grbBotones.ResumeLayout(False)
        CType(Me.dgvDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFuente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlConsolida As Panel
    Private WithEvents GroupBox6 As GroupBox
    Friend WithEvents rdbFolios As RadioButton
    Friend WithEvents Label27 As Label
    Friend WithEvents cmbFolioFinal As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents cmbFolioInicio As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Private WithEvents GroupBox7 As GroupBox
    Friend WithEvents rdbFecha As RadioButton
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents dtpFechaFin As DateTimePicker
    Friend WithEvents dtpFechaIni As DateTimePicker
    Private WithEvents GroupBox8 As GroupBox
    Private WithEvents grbBotones As GroupBox
    Friend WithEvents btnRegresaTodo As Button
    Friend WithEvents btnRegresaUno As Button
    Friend WithEvents btnAgregaTodo As Button
    Friend WithEvents btnAgregaUno As Button
    Friend WithEvents rdbSeleccion As RadioButton
    Friend WithEvents dgvDestino As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn80 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn81 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn83 As DataGridViewTextBoxColumn
    Friend WithEvents dgvFuente As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn84 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn85 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn86 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn87 As DataGridViewTextBoxColumn
    Friend WithEvents Panel25 As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents tsbAceptar As ToolStripButton
    Friend WithEvents tsbConsolidaCancelar As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
End Class
