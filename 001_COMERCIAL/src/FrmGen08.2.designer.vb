Partial Class FrmGen08
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewTextBoxColumn22.DataPropertyName = "clave"
        DataGridViewTextBoxColumn22.HeaderText = "Clave"
        DataGridViewTextBoxColumn22.MinimumWidth = 6
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn23.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn23.HeaderText = "Descripción"
        DataGridViewTextBoxColumn23.MinimumWidth = 6
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewTextBoxColumn24.DataPropertyName = "ident"
        DataGridViewTextBoxColumn24.HeaderText = "ident"
        DataGridViewTextBoxColumn24.MinimumWidth = 6
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.ReadOnly = True
        DataGridViewTextBoxColumn24.Visible = False
        DataGridViewTextBoxColumn24.Width = 125
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewTextBoxColumn25.DataPropertyName = "clave"
        DataGridViewTextBoxColumn25.HeaderText = "Clave"
        DataGridViewTextBoxColumn25.MinimumWidth = 6
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DataGridViewTextBoxColumn25.Width = 125
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn26.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn26.HeaderText = "Descripción"
        DataGridViewTextBoxColumn26.MinimumWidth = 6
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewTextBoxColumn27.DataPropertyName = "ident"
        DataGridViewTextBoxColumn27.HeaderText = "ident"
        DataGridViewTextBoxColumn27.MinimumWidth = 6
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        DataGridViewTextBoxColumn27.Visible = False
        DataGridViewTextBoxColumn27.Width = 125
        '
        'tbpPermisoa
        '
        Me.tbpPermisoa.Controls.Add(Me.FlowLayoutPanel1)
        Me.tbpPermisoa.Controls.Add(Me.Panel44)
        Me.tbpPermisoa.Controls.Add(Me.Panel43)
        Me.tbpPermisoa.Location = New System.Drawing.Point(4, 26)
        Me.tbpPermisoa.Name = "tbpPermisoa"
        Me.tbpPermisoa.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPermisoa.Size = New System.Drawing.Size(1137, 582)
        Me.tbpPermisoa.TabIndex = 3
        Me.tbpPermisoa.Text = "Permisos por usuario"
        Me.tbpPermisoa.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.grb08)
        Me.FlowLayoutPanel1.Controls.Add(Me.grb09)
        Me.FlowLayoutPanel1.Controls.Add(Me.grb10)
        Me.FlowLayoutPanel1.Controls.Add(Me.grb11)
        Me.FlowLayoutPanel1.Controls.Add(Me.grb12)
        Me.FlowLayoutPanel1.Enabled = False
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(7, 86)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1123, 490)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'grb08
        '
        Me.grb08.Controls.Add(Me.dgvPedidos)
        Me.grb08.Controls.Add(Me.Panel45)
        Me.grb08.Location = New System.Drawing.Point(4, 3)
        Me.grb08.Name = "grb08"
        Me.grb08.Size = New System.Drawing.Size(1067, 179)
        Me.grb08.TabIndex = 4
        Me.grb08.TabStop = False
        '
        'dgvPedidos
        '
        Me.dgvPedidos.AllowUserToAddRows = False
        Me.dgvPedidos.AllowUserToDeleteRows = False
        Me.dgvPedidos.AllowUserToResizeColumns = False
        Me.dgvPedidos.AllowUserToResizeRows = False
        Me.dgvPedidos.BackgroundColor = System.Drawing.Color.White
        Me.dgvPedidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPedidos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.cSel, Me.cIdent})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPedidos.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPedidos.Location = New System.Drawing.Point(0, 23)
        Me.dgvPedidos.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvPedidos.MultiSelect = False
        Me.dgvPedidos.Name = "dgvPedidos"
        Me.dgvPedidos.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPedidos.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPedidos.RowHeadersVisible = False
        Me.dgvPedidos.RowHeadersWidth = 75
        Me.dgvPedidos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPedidos.Size = New System.Drawing.Size(1058, 154)
        Me.dgvPedidos.StandardTab = True
        Me.dgvPedidos.TabIndex = 2
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewTextBoxColumn28.DataPropertyName = "clave"
        DataGridViewTextBoxColumn28.HeaderText = "Código"
        DataGridViewTextBoxColumn28.MinimumWidth = 6
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn28.Width = 125
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewTextBoxColumn29.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn29.HeaderText = "Descripción"
        DataGridViewTextBoxColumn29.MinimumWidth = 6
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn29.Width = 500
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn30.HeaderText = "Sel."
        DataGridViewTextBoxColumn30.MinimumWidth = 6
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.ReadOnly = True
        DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cSel
        '
        Me.cSel.HeaderText = "Sel"
        Me.cSel.MinimumWidth = 6
        Me.cSel.Name = "cSel"
        Me.cSel.ReadOnly = True
        Me.cSel.Visible = False
        Me.cSel.Width = 50
        '
        'cIdent
        '
        Me.cIdent.HeaderText = "Ident"
        Me.cIdent.MinimumWidth = 6
        Me.cIdent.Name = "cIdent"
        Me.cIdent.ReadOnly = True
        Me.cIdent.Visible = False
        Me.cIdent.Width = 125
        '
        'Panel45
        '
        Me.Panel45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel45.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel45.Controls.Add(Me.Label63)
        Me.Panel45.Controls.Add(Me.ptbOpc8)
        Me.Panel45.Location = New System.Drawing.Point(8, 0)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(1043, 23)
        Me.Panel45.TabIndex = 2
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label63.Location = New System.Drawing.Point(5, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 14)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Conceptos de Pedidos"
        '
        'ptbOpc8
        '
        Me.ptbOpc8.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc8.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ptbOpc8.Location = New System.Drawing.Point(1026, 0)
        Me.ptbOpc8.Name = "ptbOpc8"
        Me.ptbOpc8.Size = New System.Drawing.Size(15, 16)
        Me.ptbOpc8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ptbOpc8.TabIndex = 1
        Me.ptbOpc8.TabStop = False
        '
        'grb09
        '
        Me.grb09.Controls.Add(Me.dgvEntregas)
        Me.grb09.Controls.Add(Me.Panel46)
        Me.grb09.Location = New System.Drawing.Point(77, 188)
        Me.grb09.Name = "grb09"
        Me.grb09.Size = New System.Drawing.Size(1067, 130)
        Me.grb09.TabIndex = 5
        Me.grb09.TabStop = False
        '
        'dgvEntregas
        '
        Me.dgvEntregas.AllowUserToAddRows = False
        Me.dgvEntregas.AllowUserToDeleteRows = False
        Me.dgvEntregas.AllowUserToResizeColumns = False
        Me.dgvEntregas.AllowUserToResizeRows = False
        Me.dgvEntregas.BackgroundColor = System.Drawing.Color.White
        Me.dgvEntregas.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEntregas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvEntregas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEntregas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn37})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEntregas.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvEntregas.Location = New System.Drawing.Point(6, 23)
        Me.dgvEntregas.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvEntregas.MultiSelect = False
        Me.dgvEntregas.Name = "dgvEntregas"
        Me.dgvEntregas.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEntregas.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvEntregas.RowHeadersVisible = False
        Me.dgvEntregas.RowHeadersWidth = 187
        Me.dgvEntregas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvEntregas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEntregas.Size = New System.Drawing.Size(1058, 105)
        Me.dgvEntregas.StandardTab = True
        Me.dgvEntregas.TabIndex = 2
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewTextBoxColumn32.DataPropertyName = "clave"
        DataGridViewTextBoxColumn32.HeaderText = "Código"
        DataGridViewTextBoxColumn32.MinimumWidth = 6
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.ReadOnly = True
        DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn32.Width = 125
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewTextBoxColumn33.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn33.HeaderText = "Descripción"
        DataGridViewTextBoxColumn33.MinimumWidth = 6
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.ReadOnly = True
        DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn33.Width = 500
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewImageColumn1.HeaderText = "Sel."
        Me.DataGridViewImageColumn1.MinimumWidth = 125
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Sel"
        Me.DataGridViewTextBoxColumn34.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 50
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Ident"
        Me.DataGridViewTextBoxColumn37.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 125
        '
        'Panel46
        '
        Me.Panel46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel46.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel46.Controls.Add(Me.Label64)
        Me.Panel46.Controls.Add(Me.ptbOpc9)
        Me.Panel46.Location = New System.Drawing.Point(8, 13)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(1043, 23)
        Me.Panel46.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label64.Location = New System.Drawing.Point(5, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(139, 14)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "Conceptos de Entradas"
        '
        'ptbOpc9
        '
        Me.ptbOpc9.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc9.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ptbOpc9.Location = New System.Drawing.Point(1026, 3)
        Me.ptbOpc9.Name = "ptbOpc9"
        Me.ptbOpc9.Size = New System.Drawing.Size(15, 16)
        Me.ptbOpc9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ptbOpc9.TabIndex = 1
        Me.ptbOpc9.TabStop = False
        '
        'grb10
        '
        Me.grb10.Controls.Add(Me.dgvConsumos)
        Me.grb10.Controls.Add(Me.Panel49)
        Me.grb10.Location = New System.Drawing.Point(3, 324)
        Me.grb10.Name = "grb10"
        Me.grb10.Size = New System.Drawing.Size(1067, 125)
        Me.grb10.TabIndex = 5
        Me.grb10.TabStop = False
        '
        'dgvConsumos
        '
        Me.dgvConsumos.AllowUserToAddRows = False
        Me.dgvConsumos.AllowUserToDeleteRows = False
        Me.dgvConsumos.AllowUserToResizeColumns = False
        Me.dgvConsumos.AllowUserToResizeRows = False
        Me.dgvConsumos.BackgroundColor = System.Drawing.Color.White
        Me.dgvConsumos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConsumos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvConsumos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConsumos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewImageColumn2, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConsumos.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvConsumos.Location = New System.Drawing.Point(6, 23)
        Me.dgvConsumos.Margin = New System.Windows.Forms.Padding(3)
        Me.dgvConsumos.MultiSelect = False
        Me.dgvConsumos.Name = "dgvConsumos"
        Me.dgvConsumos.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConsumos.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvConsumos.RowHeadersVisible = False
        Me.dgvConsumos.RowHeadersWidth = 187
        Me.dgvConsumos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvConsumos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConsumos.Size = New System.Drawing.Size(1058, 100)
        Me.dgvConsumos.StandardTab = True
        Me.dgvConsumos.TabIndex = 6
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewTextBoxColumn38.DataPropertyName = "clave"
        DataGridViewTextBoxColumn38.HeaderText = "Código"
        DataGridViewTextBoxColumn38.MinimumWidth = 6
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn38.Width = 125
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewTextBoxColumn39.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn39.HeaderText = "Descripción"
        DataGridViewTextBoxColumn39.MinimumWidth = 6
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn39.Width = 500
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewImageColumn2.HeaderText = "Sel."
        Me.DataGridViewImageColumn2.MinimumWidth = 6
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Sel"
        Me.DataGridViewTextBoxColumn40.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 50
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Ident"
        Me.DataGridViewTextBoxColumn41.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 125
        '
        'Panel49
        '
        Me.Panel49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel49.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel49.Controls.Add(Me.Label66)
        Me.Panel49.Controls.Add(Me.ptbOpc10)
        Me.Panel49.Location = New System.Drawing.Point(12, 0)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(1039, 23)
        Me.Panel49.TabIndex = 2
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label66.Location = New System.Drawing.Point(5, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(129, 14)
        Me.Label66.TabIndex = 2
        Me.Label66.Text = "Conceptos de Salidas"
        '
        'ptbOpc10
        '
        Me.ptbOpc10.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc10.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ptbOpc10.Location = New System.Drawing.Point(1020, 0)
        Me.ptbOpc10.Name = "ptbOpc10"
        Me.ptbOpc10.Size = New System.Drawing.Size(16, 16)
        Me.ptbOpc10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ptbOpc10.TabIndex = 1
        Me.ptbOpc10.TabStop = False
        '
        'grb11
        '
        Me.grb11.Controls.Add(Me.dgvDevoluciones)
        Me.grb11.Controls.Add(Me.Panel47)
        Me.grb11.Location = New System.Drawing.Point(76, 455)
        Me.grb11.Name = "grb11"
        Me.grb11.Size = New System.Drawing.Size(1067, 136)
        Me.grb11.TabIndex = 7
        Me.grb11.TabStop = False
        '
        'dgvDevoluciones
        '
        Me.dgvDevoluciones.AllowUserToAddRows = False
        Me.dgvDevoluciones.AllowUserToDeleteRows = False
        Me.dgvDevoluciones.AllowUserToResizeColumns = False
        Me.dgvDevoluciones.AllowUserToResizeRows = False
        Me.dgvDevoluciones.BackgroundColor = System.Drawing.Color.White
        Me.dgvDevoluciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDevoluciones.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvDevoluciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDevoluciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewImageColumn3, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDevoluciones.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvDevoluciones.Location = New System.Drawing.Point(6, 23)
        Me.dgvDevoluciones.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvDevoluciones.MultiSelect = False
        Me.dgvDevoluciones.Name = "dgvDevoluciones"
        Me.dgvDevoluciones.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDevoluciones.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvDevoluciones.RowHeadersVisible = False
        Me.dgvDevoluciones.RowHeadersWidth = 191
        Me.dgvDevoluciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvDevoluciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDevoluciones.Size = New System.Drawing.Size(1058, 108)
        Me.dgvDevoluciones.StandardTab = True
        Me.dgvDevoluciones.TabIndex = 7
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewTextBoxColumn42.DataPropertyName = "clave"
        DataGridViewTextBoxColumn42.HeaderText = "Código"
        DataGridViewTextBoxColumn42.MinimumWidth = 6
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn42.Width = 125
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewTextBoxColumn43.DataPropertyName = "descrip"
        DataGridViewTextBoxColumn43.HeaderText = "Descripción"
        DataGridViewTextBoxColumn43.MinimumWidth = 6
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.ReadOnly = True
        DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn43.Width = 500
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewImageColumn3.HeaderText = "Sel."
        Me.DataGridViewImageColumn3.MinimumWidth = 6
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Sel"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 50
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Ident"
        Me.DataGridViewTextBoxColumn45.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn45.Width = 125
        '
        'Panel47
        '
        Me.Panel47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel47.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel47.Controls.Add(Me.Label65)
        Me.Panel47.Controls.Add(Me.ptbOpc11)
        Me.Panel47.Location = New System.Drawing.Point(8, 18)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(1042, 23)
        Me.Panel47.TabIndex = 2
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label65.Location = New System.Drawing.Point(3, 4)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(189, 14)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "Conceptos de Devoluciones (Entradas)"
        '
        'ptbOpc11
        '
        Me.ptbOpc11.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc11.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ptbOpc11.Location = New System.Drawing.Point(1029, 4)
        Me.ptbOpc11.Name = "ptbOpc11"
        Me.ptbOpc11.Size = New System.Drawing.Size(13, 16)
        Me.ptbOpc11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ptbOpc11.TabIndex = 1
        Me.ptbOpc11.TabStop = False
        '
        'grb12
        '
        Me.grb12.Controls.Add(Me.Label88)
        Me.grb12.Controls.Add(Me.Panel64)
        Me.grb12.Controls.Add(Me.Panel67)
        Me.grb12.Controls.Add(Me.Panel61)
        Me.grb12.Controls.Add(Me.Panel60)
        Me.grb12.Controls.Add(Me.Panel59)
        Me.grb12.Location = New System.Drawing.Point(79, 597)
        Me.grb12.Name = "grb12"
        Me.grb12.Size = New System.Drawing.Size(1066, 133)
        Me.grb12.TabIndex = 3
        Me.grb12.TabStop = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkRed
        Me.Label88.Location = New System.Drawing.Point(6, 9)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(469, 13)
        Me.Label88.TabIndex = 28
        Me.Label88.Text = "Concepto y almacén  asumido para los movimientos en automático"
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.White
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label84)
        Me.Panel64.Controls.Add(Me.Panel68)
        Me.Panel64.Controls.Add(Me.txtDesAlmSal)
        Me.Panel64.Controls.Add(Me.Panel69)
        Me.Panel64.Controls.Add(Me.Button7)
        Me.Panel64.Controls.Add(Me.txtCodAlmSal)
        Me.Panel64.Controls.Add(Me.Label85)
        Me.Panel64.Controls.Add(Me.Label81)
        Me.Panel64.Controls.Add(Me.Panel65)
        Me.Panel64.Controls.Add(Me.txtDesConcepSal)
        Me.Panel64.Controls.Add(Me.Panel66)
        Me.Panel64.Controls.Add(Me.Button6)
        Me.Panel64.Controls.Add(Me.txtCodConcepSal)
        Me.Panel64.Controls.Add(Me.Label82)
        Me.Panel64.Location = New System.Drawing.Point(0, 32)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(1064, 96)
        Me.Panel64.TabIndex = 2
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label84.Location = New System.Drawing.Point(27, 33)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(57, 13)
    End Sub

End Class
