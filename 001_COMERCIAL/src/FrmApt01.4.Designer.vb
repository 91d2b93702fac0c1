Partial Class FrmApt01
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmApt01))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSubProd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSubProd.ColumnHeadersHeight = 50
        Me.dgvSubProd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSubProd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSubCod, Me.cSubProd, Me.cSubCos, Me.cSubCant, Me.cSubSel, Me.cIdSel})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSubProd.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSubProd.Location = New System.Drawing.Point(2, 126)
        Me.dgvSubProd.Name = "dgvSubProd"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSubProd.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSubProd.RowHeadersVisible = False
        Me.dgvSubProd.RowHeadersWidth = 50
        Me.dgvSubProd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSubProd.Size = New System.Drawing.Size(601, 289)
        Me.dgvSubProd.TabIndex = 8
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cSubCod.DefaultCellStyle = DataGridViewCellStyle1
        Me.cSubCod.HeaderText = "Código"
        Me.cSubCod.MinimumWidth = 150
        Me.cSubCod.Name = "cSubCod"
        Me.cSubCod.ReadOnly = True
        Me.cSubCod.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cSubCod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cSubCod.Width = 170
        Me.cSubProd.HeaderText = "Subproducto"
        Me.cSubProd.MinimumWidth = 350
        Me.cSubProd.Name = "cSubProd"
        Me.cSubProd.ReadOnly = True
        Me.cSubProd.Width = 450
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cSubCos.DefaultCellStyle = DataGridViewCellStyle4
        Me.cSubCos.HeaderText = "Costo"
        Me.cSubCos.MinimumWidth = 150
        Me.cSubCos.Name = "cSubCos"
        Me.cSubCos.ReadOnly = True
        Me.cSubCos.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cSubCos.Width = 240
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cSubCant.DefaultCellStyle = DataGridViewCellStyle6
        Me.cSubCant.HeaderText = "Cantidad"
        Me.cSubCant.MinimumWidth = 200
        Me.cSubCant.Name = "cSubCant"
        Me.cSubCant.Width = 250
        Me.cSubSel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cSubSel.HeaderText = "Sel"
        Me.cSubSel.MinimumWidth = 300
        Me.cSubSel.Name = "cSubSel"
        Me.cSubSel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cSubSel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cIdSel.HeaderText = "idSel"
        Me.cIdSel.MinimumWidth = 160
        Me.cIdSel.Name = "cIdSel"
        Me.cIdSel.Visible = False
        Me.cIdSel.Width = 200
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.dgvCapasDev)
        Me.GroupBox6.Location = New System.Drawing.Point(182, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(816, 300)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        '
        'dgvCapasDev
        '
        Me.dgvCapasDev.AllowUserToAddRows = False
        Me.dgvCapasDev.AllowUserToDeleteRows = False
        Me.dgvCapasDev.AllowUserToResizeColumns = False
        Me.dgvCapasDev.AllowUserToResizeRows = False
        Me.dgvCapasDev.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvCapasDev.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCapasDev.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCapasDev.ColumnHeadersHeight = 42
        Me.dgvCapasDev.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CIDMOVIMIENTO, Me.LOTEOP, Me.LOTEPROD, Me.LOTECOM, Me.COSTO_LOTE, Me.CFECHAFABRICACION, Me.CFECHACADUCIDAD, Me.CEXISTENCIA, Me.CCANTIDAD, Me.CIDCAPA, Me.CFOLIO})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCapasDev.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvCapasDev.Location = New System.Drawing.Point(2, 20)
        Me.dgvCapasDev.Name = "dgvCapasDev"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCapasDev.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCapasDev.RowHeadersVisible = False
        Me.dgvCapasDev.RowHeadersWidth = 50
        Me.dgvCapasDev.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCapasDev.Size = New System.Drawing.Size(770, 269)
        Me.dgvCapasDev.TabIndex = 4
        '
        'CIDMOVIMIENTO
        '
        Me.CIDMOVIMIENTO.Frozen = True
        Me.CIDMOVIMIENTO.HeaderText = "Movto"
        Me.CIDMOVIMIENTO.MinimumWidth = 100
        Me.CIDMOVIMIENTO.Name = "CIDMOVIMIENTO"
        Me.CIDMOVIMIENTO.Visible = False
        Me.CIDMOVIMIENTO.Width = 150
        '
        'LOTEOP
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.LOTEOP.DefaultCellStyle = DataGridViewCellStyle9
        Me.LOTEOP.Frozen = True
        Me.LOTEOP.HeaderText = "L.Operativo"
        Me.LOTEOP.MinimumWidth = 6
        Me.LOTEOP.Name = "LOTEOP"
        Me.LOTEOP.ReadOnly = True
        Me.LOTEOP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LOTEOP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LOTEOP.Width = 125
        '
        'LOTEPROD
        '
        Me.LOTEPROD.Frozen = True
        Me.LOTEPROD.HeaderText = "L.Productivo"
        Me.LOTEPROD.MinimumWidth = 80
        Me.LOTEPROD.Name = "LOTEPROD"
        Me.LOTEPROD.ReadOnly = True
        Me.LOTEPROD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LOTEPROD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LOTEPROD.Width = 125
        '
        'LOTECOM
        '
        Me.LOTECOM.Frozen = True
        Me.LOTECOM.HeaderText = "L.Comercial"
        Me.LOTECOM.MinimumWidth = 100
        Me.LOTECOM.Name = "LOTECOM"
        Me.LOTECOM.ReadOnly = True
        Me.LOTECOM.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LOTECOM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LOTECOM.Width = 125
        '
        'COSTO_LOTE
        '
        Me.COSTO_LOTE.Frozen = True
        Me.COSTO_LOTE.HeaderText = "Costo"
        Me.COSTO_LOTE.MinimumWidth = 22
        Me.COSTO_LOTE.Name = "COSTO_LOTE"
        Me.COSTO_LOTE.ReadOnly = True
        Me.COSTO_LOTE.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.COSTO_LOTE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.COSTO_LOTE.Width = 115
        '
        'CFECHAFABRICACION
        '
        Me.CFECHAFABRICACION.Frozen = True
        Me.CFECHAFABRICACION.HeaderText = "F. Fabricación"
        Me.CFECHAFABRICACION.MinimumWidth = 150
        Me.CFECHAFABRICACION.Name = "CFECHAFABRICACION"
        Me.CFECHAFABRICACION.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CFECHAFABRICACION.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CFECHAFABRICACION.Width = 150
        '
        'CFECHACADUCIDAD
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CFECHACADUCIDAD.DefaultCellStyle = DataGridViewCellStyle12
        Me.CFECHACADUCIDAD.Frozen = True
        Me.CFECHACADUCIDAD.HeaderText = "F. Caducidad"
        Me.CFECHACADUCIDAD.MinimumWidth = 150
        Me.CFECHACADUCIDAD.Name = "CFECHACADUCIDAD"
        Me.CFECHACADUCIDAD.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CFECHACADUCIDAD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CFECHACADUCIDAD.Width = 150
        '
        'CEXISTENCIA
        '
        Me.CEXISTENCIA.Frozen = True
        Me.CEXISTENCIA.HeaderText = "Existencia"
        Me.CEXISTENCIA.MinimumWidth = 120
        Me.CEXISTENCIA.Name = "CEXISTENCIA"
        Me.CEXISTENCIA.ReadOnly = True
        Me.CEXISTENCIA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CEXISTENCIA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CEXISTENCIA.Width = 150
        '
        'CCANTIDAD
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CCANTIDAD.DefaultCellStyle = DataGridViewCellStyle13
        Me.CCANTIDAD.Frozen = True
        Me.CCANTIDAD.HeaderText = "Cantidad"
        Me.CCANTIDAD.MinimumWidth = 80
        Me.CCANTIDAD.Name = "CCANTIDAD"
        Me.CCANTIDAD.Width = 125
        '
        'CIDCAPA
        '
        Me.CIDCAPA.Frozen = True
        Me.CIDCAPA.HeaderText = "CIDCAPA"
        Me.CIDCAPA.MinimumWidth = 100
        Me.CIDCAPA.Name = "CIDCAPA"
        Me.CIDCAPA.Visible = False
        Me.CIDCAPA.Width = 125
        '
        'CFOLIO
        '
        Me.CFOLIO.Frozen = True
        Me.CFOLIO.HeaderText = "CFOLIO"
        Me.CFOLIO.MinimumWidth = 150
        Me.CFOLIO.Name = "CFOLIO"
        Me.CFOLIO.Visible = False
        Me.CFOLIO.Width = 200
        '
        'Panel28
        '
        Me.Panel28.AutoSize = True
        Me.Panel28.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel28.Controls.Add(Me.ToolStrip9)
        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Location = New System.Drawing.Point(0, 65)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(967, 55)
        Me.Panel28.TabIndex = 8
        '
        'ToolStrip9
        '
        Me.ToolStrip9.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip9.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptarDev, Me.tsbCancelarDev, Me.ToolStripSeparator6, Me.ToolStripButton17})
        Me.ToolStrip9.Location = New System.Drawing.Point(0, -1)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip9.Size = New System.Drawing.Size(406, 57)
        Me.ToolStrip9.TabIndex = 19
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'tsbAceptarDev
        '
        Me.tsbAceptarDev.Image = My.Resources.Resources.si
        Me.tsbAceptarDev.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbAceptarDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAceptarDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptarDev.Name = "tsbAceptarDev"
        Me.tsbAceptarDev.Size = New System.Drawing.Size(113, 54)
        Me.tsbAceptarDev.Text = "Aceptar"
        Me.tsbAceptarDev.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsbCancelarDev
        '
        Me.tsbCancelarDev.Image = My.Resources.Resources.cross
        Me.tsbCancelarDev.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbCancelarDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCancelarDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelarDev.Name = "tsbCancelarDev"
        Me.tsbCancelarDev.Size = New System.Drawing.Size(102, 54)
        Me.tsbCancelarDev.Text = "Cancelar"
        Me.tsbCancelarDev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbCancelarDev.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 57)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(109, 39)
        Me.ToolStripButton17.Text = "  Salir"
        Me.ToolStripButton17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton17.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton17.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label28.Location = New System.Drawing.Point(87, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(447, 29)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Asignación de Lotes"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMovCapasDev
        '
        Me.pnlMovCapasDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMovCapasDev.Controls.Add(Me.Label30)
        Me.pnlMovCapasDev.Controls.Add(Me.Panel28)
        Me.pnlMovCapasDev.Controls.Add(Me.GroupBox6)
        Me.pnlMovCapasDev.Location = New System.Drawing.Point(310, 300)
        Me.pnlMovCapasDev.Name = "pnlMovCapasDev"
        Me.pnlMovCapasDev.Size = New System.Drawing.Size(1026, 423)
        Me.pnlMovCapasDev.TabIndex = 25
        Me.pnlMovCapasDev.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(30, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(873, 54)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = ">>"
        '
        'pnlSeriesDev
        '
        Me.pnlSeriesDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeriesDev.Controls.Add(Me.Panel29)
        Me.pnlSeriesDev.Controls.Add(Me.GroupBox7)
        Me.pnlSeriesDev.Location = New System.Drawing.Point(20, 18)
        Me.pnlSeriesDev.Name = "pnlSeriesDev"
        Me.pnlSeriesDev.Size = New System.Drawing.Size(802, 379)
        Me.pnlSeriesDev.TabIndex = 24
        Me.pnlSeriesDev.Visible = False
        '
        'Panel29
        '
        Me.Panel29.AutoSize = True
        Me.Panel29.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel29.Controls.Add(Me.ToolStrip10)
        Me.Panel29.Controls.Add(Me.Label31)
        Me.Panel29.Location = New System.Drawing.Point(0, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(779, 62)
        Me.Panel29.TabIndex = 25
        '
        'ToolStrip10
        '
        Me.ToolStrip10.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.ImageScalingSize = New System.Drawing.Size(23, 24)
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptarSerieDev, Me.tsbCancelarSerieDev, Me.tsbAgregarSerie, Me.ToolStripSeparator7})
        Me.ToolStrip10.Location = New System.Drawing.Point(0, 5)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip10.Size = New System.Drawing.Size(575, 56)
        Me.ToolStrip10.TabIndex = 17
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'tsbAceptarSerieDev
        '
        Me.tsbAceptarSerieDev.Image = My.Resources.Resources.si
        Me.tsbAceptarSerieDev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbAceptarSerieDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAceptarSerieDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptarSerieDev.Name = "tsbAceptarSerieDev"
        Me.tsbAceptarSerieDev.Size = New System.Drawing.Size(113, 53)
        Me.tsbAceptarSerieDev.Text = "Aceptar"
        Me.tsbAceptarSerieDev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCancelarSerieDev
        '
        Me.tsbCancelarSerieDev.Image = My.Resources.Resources.cross
        Me.tsbCancelarSerieDev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbCancelarSerieDev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCancelarSerieDev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelarSerieDev.Name = "tsbCancelarSerieDev"
        Me.tsbCancelarSerieDev.Size = New System.Drawing.Size(101, 53)
        Me.tsbCancelarSerieDev.Text = "Cancelar"
        Me.tsbCancelarSerieDev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbCancelarSerieDev.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsbAgregarSerie
        '
        Me.tsbAgregarSerie.Image = My.Resources.Resources.cards_stack
        Me.tsbAgregarSerie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbAgregarSerie.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAgregarSerie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarSerie.Name = "tsbAgregarSerie"
        Me.tsbAgregarSerie.Size = New System.Drawing.Size(109, 53)
        Me.tsbAgregarSerie.Text = "  Agregar"
        Me.tsbAgregarSerie.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAgregarSerie.ToolTipText = "Agregar"
        Me.tsbAgregarSerie.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 56)
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(4, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(447, 29)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Asignación de Series"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dgvSeriesDev)
        Me.GroupBox7.Controls.Add(Me.btnSelecTodo)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.txtCantidadSerie)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 66)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(791, 310)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        '
        'dgvSeriesDev
        '
        Me.dgvSeriesDev.AllowUserToAddRows = False
        Me.dgvSeriesDev.AllowUserToDeleteRows = False
        Me.dgvSeriesDev.AllowUserToResizeColumns = False
        Me.dgvSeriesDev.AllowUserToResizeRows = False
        Me.dgvSeriesDev.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvSeriesDev.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSeriesDev.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvSeriesDev.ColumnHeadersHeight = 42
        Me.dgvSeriesDev.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeriesDev.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.cSelec, Me.DataGridViewTextBoxColumn46, Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn47, Me.cfolioDoc})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSeriesDev.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvSeriesDev.Location = New System.Drawing.Point(12, 91)
        Me.dgvSeriesDev.Name = "dgvSeriesDev"
        Me.dgvSeriesDev.RowHeadersVisible = False
        Me.dgvSeriesDev.RowHeadersWidth = 50
        Me.dgvSeriesDev.Size = New System.Drawing.Size(766, 219)
        Me.dgvSeriesDev.TabIndex = 276
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn45.HeaderText = "Series"
        Me.DataGridViewTextBoxColumn45.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Width = 200
        '
        'cSelec
        '
        Me.cSelec.HeaderText = "Seleccion"
        Me.cSelec.MinimumWidth = 90
        Me.cSelec.Name = "cSelec"
        Me.cSelec.Visible = False
        Me.cSelec.Width = 115
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn46.HeaderText = "idCapa"
        Me.DataGridViewTextBoxColumn46.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn46.Width = 200
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewImageColumn1.HeaderText = "Sel."
        Me.DataGridViewImageColumn1.MinimumWidth = 50
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "ccosto"
        Me.DataGridViewTextBoxColumn47.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Visible = False
        Me.DataGridViewTextBoxColumn47.Width = 40
        '
        'cfolioDoc
        '
        Me.cfolioDoc.HeaderText = "cfolioDoc"
        Me.cfolioDoc.MinimumWidth = 100
        Me.cfolioDoc.Name = "cfolioDoc"
        Me.cfolioDoc.Visible = False
        Me.cfolioDoc.Width = 100
        '
        'btnSelecTodo
        '
        Me.btnSelecTodo.Image = My.Resources.Resources.si
        Me.btnSelecTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelecTodo.Location = New System.Drawing.Point(379, 23)
        Me.btnSelecTodo.Name = "btnSelecTodo"
        Me.btnSelecTodo.Size = New System.Drawing.Size(66, 37)
        Me.btnSelecTodo.TabIndex = 15
        Me.btnSelecTodo.Text = "Total Req."
        Me.btnSelecTodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelecTodo.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(273, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 31)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Cantidad"
        '
        'txtCantidadSerie
        '
        Me.txtCantidadSerie.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCantidadSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantidadSerie.Enabled = False
        Me.txtCantidadSerie.Location = New System.Drawing.Point(451, 30)
        Me.txtCantidadSerie.Name = "txtCantidadSerie"
        Me.txtCantidadSerie.Size = New System.Drawing.Size(173, 31)
        Me.txtCantidadSerie.TabIndex = 0
        Me.txtCantidadSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlSeguimiento
        '
        Me.pnlSeguimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeguimiento.Controls.Add(Me.Button3)
        Me.pnlSeguimiento.Controls.Add(Me.TreeGridView1)
        Me.pnlSeguimiento.Controls.Add(Me.Label33)
        Me.pnlSeguimiento.Location = New System.Drawing.Point(49, 12)
        Me.pnlSeguimiento.Name = "pnlSeguimiento"
        Me.pnlSeguimiento.Size = New System.Drawing.Size(1504, 660)
        Me.pnlSeguimiento.TabIndex = 20
        Me.pnlSeguimiento.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.cross
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1405, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 37)
        Me.Button3.TabIndex = 26
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TreeGridView1
        '
        Me.TreeGridView1.AllowUserToAddRows = False
        Me.TreeGridView1.AllowUserToDeleteRows = False
        Me.TreeGridView1.AllowUserToResizeColumns = False
        Me.TreeGridView1.AllowUserToResizeRows = False
        Me.TreeGridView1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.TreeGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.TreeGridView1.ColumnHeadersHeight = 30
        Me.TreeGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TreeGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodigo, Me.cDescrip, Me.cProd, Me.cEntrega, Me.cSaldo})
        Me.TreeGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.TreeGridView1.ImageList = Me.ImageList2
        Me.TreeGridView1.Location = New System.Drawing.Point(41, 75)
        Me.TreeGridView1.Name = "TreeGridView1"
        Me.TreeGridView1.RowHeadersVisible = False
        Me.TreeGridView1.RowHeadersWidth = 41
        Me.TreeGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TreeGridView1.Size = New System.Drawing.Size(1421, 510)
        Me.TreeGridView1.TabIndex = 25
        '
        'cCodigo
        '
        Me.cCodigo.DefaultNodeImage = Nothing
        Me.cCodigo.HeaderText = "Código"
        Me.cCodigo.MinimumWidth = 6
        Me.cCodigo.Name = "cCodigo"
        Me.cCodigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodigo.Width = 115
        '
        'cDescrip
        '
        Me.cDescrip.HeaderText = "Descripción"
        Me.cDescrip.MinimumWidth = 150
        Me.cDescrip.Name = "cDescrip"
        Me.cDescrip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDescrip.Width = 350
        '
        'cProd
        '
        Me.cProd.HeaderText = "Producir"
        Me.cProd.MinimumWidth = 150
        Me.cProd.Name = "cProd"
        Me.cProd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProd.Width = 150
        '
        'cEntrega
        '
        Me.cEntrega.HeaderText = "Entrega"
        Me.cEntrega.MinimumWidth = 150
        Me.cEntrega.Name = "cEntrega"
        Me.cEntrega.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cEntrega.Width = 250
        '
        'cSaldo
        '
        Me.cSaldo.HeaderText = "Saldo"
        Me.cSaldo.MinimumWidth = 6
        Me.cSaldo.Name = "cSaldo"
        Me.cSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cSaldo.Width = 200
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "jar.png")
        Me.ImageList2.Images.SetKeyName(1, "configuracion.png")
        Me.ImageList2.Images.SetKeyName(2, "VICE01D.ICO")
        Me.ImageList2.Images.SetKeyName(3, "SCREW00A.ICO")
        Me.ImageList2.Images.SetKeyName(4, "flask.png")
        Me.ImageList2.Images.SetKeyName(5, "COGS02C.ICO")
        Me.ImageList2.Images.SetKeyName(6, "box-label.png")
        Me.ImageList2.Images.SetKeyName(7, "Calc 1.ico")
        Me.ImageList2.Images.SetKeyName(8, "1262723459.png")
        Me.ImageList2.Images.SetKeyName(9, "industria.png")
        Me.ImageList2.Images.SetKeyName(10, "flask-empty.png")
        Me.ImageList2.Images.SetKeyName(11, "car-red.png")
        Me.ImageList2.Images.SetKeyName(12, "cog.png")
        Me.ImageList2.Images.SetKeyName(13, "kde6.png")
        Me.ImageList2.Images.SetKeyName(14, "Run.png")
        Me.ImageList2.Images.SetKeyName(15, "DRILL01C.ICO")
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.SteelBlue
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(0, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(1504, 75)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "      Seguimiento de Producción"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 175
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 450
        '
    End Sub

End Class
