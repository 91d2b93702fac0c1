Partial Class FrmApt01
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmApt01))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvMovExtra.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMovExtra.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMovExtra.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMovExtra.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMovExtra.Location = New System.Drawing.Point(13, 26)
        Me.dgvMovExtra.Name = "dgvMovExtra"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMovExtra.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMovExtra.RowHeadersVisible = False
        Me.dgvMovExtra.RowHeadersWidth = 200
        Me.dgvMovExtra.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMovExtra.Size = New System.Drawing.Size(913, 301)
        Me.dgvMovExtra.TabIndex = 1
        Selec.HeaderText = "Selec."
        Selec.MinimumWidth = 40
        Selec.Name = "Selec"
        Selec.Visible = False
        Selec.Width = 40
        '
        'dgvExtra
        '
        Me.dgvExtra.AllowUserToAddRows = False
        Me.dgvExtra.AllowUserToDeleteRows = False
        Me.dgvExtra.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgvExtra.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExtra.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvExtra.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvExtra.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvExtra.Location = New System.Drawing.Point(-10, 122)
        Me.dgvExtra.Name = "dgvExtra"
        Me.dgvExtra.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvExtra.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvExtra.RowHeadersVisible = False
        Me.dgvExtra.RowHeadersWidth = 150
        Me.dgvExtra.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvExtra.Size = New System.Drawing.Size(945, 179)
        Me.dgvExtra.TabIndex = 4
        Me.dgvExtra.Visible = False
        '
        'pnlConcepto
        '
        Me.pnlConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConcepto.Controls.Add(Me.cmbConcepSal)
        Me.pnlConcepto.Controls.Add(Me.Panel14)
        Me.pnlConcepto.Location = New System.Drawing.Point(250, 200)
        Me.pnlConcepto.Name = "pnlConcepto"
        Me.pnlConcepto.Size = New System.Drawing.Size(860, 120)
        Me.pnlConcepto.TabIndex = 2
        Me.pnlConcepto.Visible = False
        '
        'cmbConcepSal
        '
        Me.cmbConcepSal.BackColor = System.Drawing.SystemColors.Control
        Me.cmbConcepSal.DisplayMember = "cnombrec01"
        Me.cmbConcepSal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConcepSal.FormattingEnabled = True
        Me.cmbConcepSal.Location = New System.Drawing.Point(616, 30)
        Me.cmbConcepSal.Name = "cmbConcepSal"
        Me.cmbConcepSal.Size = New System.Drawing.Size(297, 21)
        Me.cmbConcepSal.TabIndex = 2
        Me.cmbConcepSal.ValueMember = "Ccodigoc01"
        '
        'Panel14
        '
        Me.Panel14.AutoSize = True
        Me.Panel14.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.ToolStrip2)
        Me.Panel14.Location = New System.Drawing.Point(496, 152)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(845, 53)
        Me.Panel14.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(3, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(833, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Concepto Movimientos salidas"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(730, -5)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(88, 55)
        Me.ToolStrip2.TabIndex = 16
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.si
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(87, 53)
        Me.ToolStripButton3.Text = "Aceptar"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnlAutoriza
        '
        Me.pnlAutoriza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAutoriza.Controls.Add(Me.txtPassCal)
        Me.pnlAutoriza.Controls.Add(Me.Label11)
        Me.pnlAutoriza.Controls.Add(Me.Panel15)
        Me.pnlAutoriza.Location = New System.Drawing.Point(509, 20)
        Me.pnlAutoriza.Name = "pnlAutoriza"
        Me.pnlAutoriza.Size = New System.Drawing.Size(424, 158)
        Me.pnlAutoriza.TabIndex = 3
        Me.pnlAutoriza.Visible = False
        '
        'txtPassCal
        '
        Me.txtPassCal.BackColor = System.Drawing.SystemColors.Control
        Me.txtPassCal.Location = New System.Drawing.Point(109, 32)
        Me.txtPassCal.Name = "txtPassCal"
        Me.txtPassCal.Size = New System.Drawing.Size(212, 20)
        Me.txtPassCal.TabIndex = 20
        Me.txtPassCal.UseSystemPasswordChar = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Contraseña"
        '
        'Panel15
        '
        Me.Panel15.AutoSize = True
        Me.Panel15.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel15.Controls.Add(Me.btnCancela)
        Me.Panel15.Controls.Add(Me.Label10)
        Me.Panel15.Controls.Add(Me.ToolStrip3)
        Me.Panel15.Location = New System.Drawing.Point(-6, 50)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(418, 54)
        Me.Panel15.TabIndex = 19
        '
        'btnCancela
        '
        Me.btnCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancela.Image = My.Resources.Resources.cross
        Me.btnCancela.Location = New System.Drawing.Point(318, 33)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(82, 45)
        Me.btnCancela.TabIndex = 21
        Me.btnCancela.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(96, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Autorización"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptarCalidad})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 7)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(83, 45)
        Me.ToolStrip3.TabIndex = 16
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbAceptarCalidad
        '
        Me.tsbAceptarCalidad.Image = My.Resources.Resources.si
        Me.tsbAceptarCalidad.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbAceptarCalidad.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAceptarCalidad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptarCalidad.Name = "tsbAceptarCalidad"
        Me.tsbAceptarCalidad.Size = New System.Drawing.Size(82, 51)
        Me.tsbAceptarCalidad.Text = "Aceptar"
        Me.tsbAceptarCalidad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbAceptarCalidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnlAdmon
        '
        Me.pnlAdmon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAdmon.Controls.Add(Me.cmbAlmAdmon)
        Me.pnlAdmon.Controls.Add(Me.Label17)
        Me.pnlAdmon.Controls.Add(Me.Label16)
        Me.pnlAdmon.Controls.Add(Me.txtAdminLote)
        Me.pnlAdmon.Controls.Add(Me.Label15)
        Me.pnlAdmon.Controls.Add(Me.txtAdmincant)
        Me.pnlAdmon.Controls.Add(Me.Label13)
        Me.pnlAdmon.Controls.Add(Me.Panel16)
        Me.pnlAdmon.Location = New System.Drawing.Point(200, 150)
        Me.pnlAdmon.Name = "pnlAdmon"
        Me.pnlAdmon.Size = New System.Drawing.Size(955, 210)
        Me.pnlAdmon.TabIndex = 5
        Me.pnlAdmon.Visible = False
        '
        'cmbAlmAdmon
        '
        Me.cmbAlmAdmon.DisplayMember = "Cnombrea01"
        Me.cmbAlmAdmon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmAdmon.FormattingEnabled = True
        Me.cmbAlmAdmon.Location = New System.Drawing.Point(72, 94)
        Me.cmbAlmAdmon.Name = "cmbAlmAdmon"
        Me.cmbAlmAdmon.Size = New System.Drawing.Size(300, 21)
        Me.cmbAlmAdmon.TabIndex = 15
        Me.cmbAlmAdmon.ValueMember = "Ccodigoa01"
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label17.Location = New System.Drawing.Point(6, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(940, 23)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Nota: Este movimiento no genera entradas en AdminPaq solo es  la comprobación al " &
    "movimiento administrativo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(70, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(220, 10)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Almacén"
        '
        'txtAdminLote
        '
        Me.txtAdminLote.BackColor = System.Drawing.SystemColors.Control
        Me.txtAdminLote.Enabled = False
        Me.txtAdminLote.Location = New System.Drawing.Point(69, 7)
        Me.txtAdminLote.Name = "txtAdminLote"
        Me.txtAdminLote.Size = New System.Drawing.Size(207, 21)
        Me.txtAdminLote.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Lote Administrativo"
        '
        'txtAdmincant
        '
        Me.txtAdmincant.BackColor = System.Drawing.SystemColors.Control
        Me.txtAdmincant.Location = New System.Drawing.Point(169, 124)
        Me.txtAdmincant.Name = "txtAdmincant"
        Me.txtAdmincant.Size = New System.Drawing.Size(109, 21)
        Me.txtAdmincant.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(69, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(615, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Cantidad"
        '
        'Panel16
        '
        Me.Panel16.AutoSize = True
        Me.Panel16.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel16.Controls.Add(Me.btnAdmon)
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Controls.Add(Me.ToolStrip4)
        Me.Panel16.Location = New System.Drawing.Point(6, 16)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(918, 151)
        Me.Panel16.TabIndex = 20
        '
        'btnAdmon
        '
        Me.btnAdmon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdmon.Image = My.Resources.Resources.si
        Me.btnAdmon.Location = New System.Drawing.Point(63, 104)
        Me.btnAdmon.Name = "btnAdmon"
        Me.btnAdmon.Size = New System.Drawing.Size(726, 52)
        Me.btnAdmon.TabIndex = 22
        Me.btnAdmon.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(136, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(637, 14)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Entradas Administrativa"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip4.Location = New System.Drawing.Point(0, -1)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip4.Size = New System.Drawing.Size(917, 22)
        Me.ToolStrip4.TabIndex = 16
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'pnlSeries
        '
        Me.pnlSeries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeries.Controls.Add(Me.Panel22)
        Me.pnlSeries.Controls.Add(Me.GroupBox1)
        Me.pnlSeries.Location = New System.Drawing.Point(368, 18)
        Me.pnlSeries.Name = "pnlSeries"
        Me.pnlSeries.Size = New System.Drawing.Size(967, 540)
        Me.pnlSeries.TabIndex = 6
        Me.pnlSeries.Visible = False
        '
        'Panel22
        '
        Me.Panel22.AutoSize = True
        Me.Panel22.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.ToolStrip1)
        Me.Panel22.Location = New System.Drawing.Point(-1, -1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(965, 70)
        Me.Panel22.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label22.Location = New System.Drawing.Point(524, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(501, 44)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Asignación de series"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripButton8, Me.ToolStripButton7, Me.ToolStripButton10})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(948, 55)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources.si
        Me.ToolStripButton6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(97, 52)
        Me.ToolStripButton6.Text = "Aceptar"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(40, 36)
        Me.ToolStripButton8.Text = " Gen Masiva"
        Me.ToolStripButton8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources.cross
        Me.ToolStripButton7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(84, 52)
        Me.ToolStripButton7.Text = "Cancelar"
        Me.ToolStripButton7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlGenMasi)
        Me.GroupBox1.Controls.Add(Me.dgvSeries)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(959, 465)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'pnlGenMasi
        '
        Me.pnlGenMasi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGenMasi.Controls.Add(Me.Panel23)
        Me.pnlGenMasi.Controls.Add(Me.GroupBox2)
        Me.pnlGenMasi.Location = New System.Drawing.Point(576, 19)
        Me.pnlGenMasi.Name = "pnlGenMasi"
        Me.pnlGenMasi.Size = New System.Drawing.Size(381, 120)
        Me.pnlGenMasi.TabIndex = 85
        Me.pnlGenMasi.Visible = False
        '
        'Panel23
        '
        Me.Panel23.AutoSize = True
        Me.Panel23.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel23.Controls.Add(Me.Label25)
        Me.Panel23.Controls.Add(Me.ToolStrip7)
        Me.Panel23.Location = New System.Drawing.Point(-1, -1)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(584, 57)
        Me.Panel23.TabIndex = 18
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(366, 72)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Generación masiva de series"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip7
        '
        Me.ToolStrip7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripButton11})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, -4)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip7.Size = New System.Drawing.Size(585, 60)
        Me.ToolStrip7.TabIndex = 17
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.si
        Me.ToolStripButton9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(109, 49)
        Me.ToolStripButton9.Text = "Aceptar"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = My.Resources.Resources.cross
        Me.ToolStripButton11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(99, 50)
        Me.ToolStripButton11.Text = "Cancelar"
        Me.ToolStripButton11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.txtSerieIni)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtCanSerie)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(364, 58)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(162, 68)
        Me.TextBox1.MaxLength = 30
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(134, 21)
        Me.TextBox1.TabIndex = 66
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'txtSerieIni
        '
        Me.txtSerieIni.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerieIni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerieIni.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerieIni.Location = New System.Drawing.Point(44, 11)
        Me.txtSerieIni.MaxLength = 30
        Me.txtSerieIni.Name = "txtSerieIni"
        Me.txtSerieIni.Size = New System.Drawing.Size(252, 21)
        Me.txtSerieIni.TabIndex = 63
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(2, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Serie inicial"
        '
        'txtCanSerie
        '
        Me.txtCanSerie.BackColor = System.Drawing.SystemColors.Control
        Me.txtCanSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCanSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCanSerie.Location = New System.Drawing.Point(44, 35)
        Me.txtCanSerie.MaxLength = 5
        Me.txtCanSerie.Name = "txtCanSerie"
        Me.txtCanSerie.Size = New System.Drawing.Size(23, 21)
        Me.txtCanSerie.TabIndex = 64
        Me.txtCanSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(2, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Cantidad"
        '
        'dgvSeries
        '
        Me.dgvSeries.AllowUserToDeleteRows = False
        Me.dgvSeries.AllowUserToResizeColumns = False
        Me.dgvSeries.AllowUserToResizeRows = False
        Me.dgvSeries.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvSeries.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSeries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvSeries.ColumnHeadersHeight = 39
        Me.dgvSeries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {
            Me.DataGridViewTextBoxColumn44
        })
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSeries.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvSeries.Location = New System.Drawing.Point(9, 6)
        Me.dgvSeries.Name = "dgvSeries"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSeries.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvSeries.RowHeadersVisible = False
        Me.dgvSeries.RowHeadersWidth = 155
        Me.dgvSeries.Size = New System.Drawing.Size(594, 172)
        Me.dgvSeries.TabIndex = 84
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn44.HeaderText = "Series"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 173
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'pnlSubProd
        '
        Me.pnlSubProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSubProd.Controls.Add(Me.Panel24)
        Me.pnlSubProd.Controls.Add(Me.GroupBox5)
        Me.pnlSubProd.Location = New System.Drawing.Point(200, 150)
        Me.pnlSubProd.Name = "pnlSubProd"
        Me.pnlSubProd.Size = New System.Drawing.Size(850, 250)
        Me.pnlSubProd.TabIndex = 8
        Me.pnlSubProd.Visible = False
        '
        'Panel24
        '
        Me.Panel24.AutoSize = True
        Me.Panel24.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel24.Controls.Add(Me.Label26)
        Me.Panel24.Controls.Add(Me.ToolStrip8)
        Me.Panel24.Location = New System.Drawing.Point(-1, -1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(848, 57)
        Me.Panel24.TabIndex = 17
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label26.Location = New System.Drawing.Point(3, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(842, 49)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Subproductos"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip8
        '
        Me.ToolStrip8.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton12, Me.ToolStripButton15})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, -1)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip8.Size = New System.Drawing.Size(836, 52)
        Me.ToolStrip8.TabIndex = 15
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = My.Resources.Resources.si
        Me.ToolStripButton12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(65, 59)
        Me.ToolStripButton12.Text = "Aceptar"
        Me.ToolStripButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = My.Resources.Resources.cross
        Me.ToolStripButton15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(85, 45)
        Me.ToolStripButton15.Text = "Cancelar"
        Me.ToolStripButton15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.dgvSubProd)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 60)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(840, 162)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        '
        'dgvSubProd
        '
        Me.dgvSubProd.AllowUserToAddRows = False
        Me.dgvSubProd.AllowUserToDeleteRows = False
        Me.dgvSubProd.AllowUserToResizeColumns = False
        Me.dgvSubProd.AllowUserToResizeRows = False
        Me.dgvSubProd.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvSubProd.BorderStyle = System.Windows.Forms.BorderStyle.None
    End Sub

End Class
