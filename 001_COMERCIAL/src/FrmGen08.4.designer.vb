Partial Class FrmGen08
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatTesoreria.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCatTesoreria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCatTesoreria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tdescrip, Me.Tident, Me.Tdepto})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCatTesoreria.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCatTesoreria.Location = New System.Drawing.Point(-901, 378)
        Me.dgvCatTesoreria.Margin = New System.Windows.Forms.Padding(5)
        Me.dgvCatTesoreria.MultiSelect = False
        Me.dgvCatTesoreria.Name = "dgvCatTesoreria"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatTesoreria.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCatTesoreria.RowHeadersVisible = False
        Me.dgvCatTesoreria.RowHeadersWidth = 51
        Me.dgvCatTesoreria.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCatTesoreria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCatTesoreria.Size = New System.Drawing.Size(1763, 51)
        Me.dgvCatTesoreria.StandardTab = True
        Me.dgvCatTesoreria.TabIndex = 0
        '
        'Tdescrip
        '
        Me.Tdescrip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Tdescrip.DataPropertyName = "descrip"
        Me.Tdescrip.HeaderText = "Descripción"
        Me.Tdescrip.MinimumWidth = 50
        Me.Tdescrip.Name = "Tdescrip"
        Me.Tdescrip.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tdescrip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tident
        '
        Me.Tident.DataPropertyName = "ident"
        Me.Tident.HeaderText = "ident"
        Me.Tident.MinimumWidth = 50
        Me.Tident.Name = "Tident"
        Me.Tident.ReadOnly = True
        Me.Tident.Visible = False
        Me.Tident.Width = 150
        '
        'Tdepto
        '
        Me.Tdepto.DataPropertyName = "depto"
        Me.Tdepto.HeaderText = "depto"
        Me.Tdepto.MinimumWidth = 225
        Me.Tdepto.Name = "Tdepto"
        Me.Tdepto.Visible = False
        Me.Tdepto.Width = 250
        '
        'tbpAlmacenes
        '
        Me.tbpAlmacenes.BackColor = System.Drawing.Color.Transparent
        Me.tbpAlmacenes.Controls.Add(Me.btnConcepto)
        Me.tbpAlmacenes.Controls.Add(Me.Panel4)
        Me.tbpAlmacenes.Controls.Add(Me.txtAlm)
        Me.tbpAlmacenes.Controls.Add(Me.Label21)
        Me.tbpAlmacenes.Controls.Add(Me.Panel36)
        Me.tbpAlmacenes.Controls.Add(Me.Panel8)
        Me.tbpAlmacenes.Controls.Add(Me.Panel12)
        Me.tbpAlmacenes.Controls.Add(Me.dgvCatAlmacenes)
        Me.tbpAlmacenes.Controls.Add(Me.dgvCatAConcep)
        Me.tbpAlmacenes.Location = New System.Drawing.Point(2071, 351)
        Me.tbpAlmacenes.Name = "tbpAlmacenes"
        Me.tbpAlmacenes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAlmacenes.Size = New System.Drawing.Size(1931, 771)
        Me.tbpAlmacenes.TabIndex = 4
        Me.tbpAlmacenes.Text = "Almacenes"
        Me.tbpAlmacenes.UseVisualStyleBackColor = True
        '
        'btnConcepto
        '
        Me.btnConcepto.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnConcepto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConcepto.Location = New System.Drawing.Point(2071, 1086)
        Me.btnConcepto.Name = "btnConcepto"
        Me.btnConcepto.Size = New System.Drawing.Size(396, 48)
        Me.btnConcepto.TabIndex = 38
        Me.btnConcepto.Text = "F3"
        Me.btnConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConcepto.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(-1228, 1337)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(464, 539)
        Me.Panel4.TabIndex = 34
        '
        'txtAlm
        '
        Me.txtAlm.BackColor = System.Drawing.Color.White
        Me.txtAlm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAlm.Location = New System.Drawing.Point(-889, 280)
        Me.txtAlm.Name = "txtAlm"
        Me.txtAlm.Size = New System.Drawing.Size(1354, 46)
        Me.txtAlm.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(2072, 86)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(324, 46)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Costo promedio por almacén"
        '
        'Panel36
        '
        Me.Panel36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel36.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel36.Controls.Add(Me.Label39)
        Me.Panel36.Location = New System.Drawing.Point(3, 1149)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(935, 44)
        Me.Panel36.TabIndex = 30
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label39.Location = New System.Drawing.Point(-873, 1)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(846, 40)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Catálogo de conceptos de movimientos de almacén"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Location = New System.Drawing.Point(-612, 41)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(931, 38)
        Me.Panel8.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(208, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(863, 36)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Catálogo de movimientos de almacén"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.chkListaMat)
        Me.Panel12.Controls.Add(Me.chkAlmEstruc)
        Me.Panel12.Controls.Add(Me.chkEntradaLotesCompletos)
        Me.Panel12.Controls.Add(Me.chkAlmAdmon)
        Me.Panel12.Controls.Add(Me.chkFechaMov)
        Me.Panel12.Controls.Add(Me.Panel1)
        Me.Panel12.Controls.Add(Me.txtTiempoTolerancia)
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Controls.Add(Me.chkFacEmpaque)
        Me.Panel12.Controls.Add(Me.Label15)
        Me.Panel12.Location = New System.Drawing.Point(-901, -481)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1763, 218)
        Me.Panel12.TabIndex = 16
        '
        'chkListaMat
        '
        Me.chkListaMat.Location = New System.Drawing.Point(-899, -1399)
        Me.chkListaMat.Name = "chkListaMat"
        Me.chkListaMat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkListaMat.Size = New System.Drawing.Size(1516, 49)
        Me.chkListaMat.TabIndex = 23
        Me.chkListaMat.Text = "Validar existencias en la lista de materiales"
        Me.chkListaMat.UseVisualStyleBackColor = True
        '
        'chkAlmEstruc
        '
        Me.chkAlmEstruc.Location = New System.Drawing.Point(86, 41)
        Me.chkAlmEstruc.Name = "chkAlmEstruc"
        Me.chkAlmEstruc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAlmEstruc.Size = New System.Drawing.Size(952, 49)
        Me.chkAlmEstruc.TabIndex = 14
        Me.chkAlmEstruc.Text = "Permitir almacenes en la estructura      "
        Me.chkAlmEstruc.UseVisualStyleBackColor = True
        '
        'chkEntradaLotesCompletos
        '
        Me.chkEntradaLotesCompletos.Location = New System.Drawing.Point(847, 289)
        Me.chkEntradaLotesCompletos.Name = "chkEntradaLotesCompletos"
        Me.chkEntradaLotesCompletos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEntradaLotesCompletos.Size = New System.Drawing.Size(835, 49)
        Me.chkEntradaLotesCompletos.TabIndex = 25
        Me.chkEntradaLotesCompletos.Text = "Permitir entrada de producción solo de lotes completos "
        Me.chkEntradaLotesCompletos.UseVisualStyleBackColor = True
        Me.chkEntradaLotesCompletos.Visible = False
        '
        'chkAlmAdmon
        '
        Me.chkAlmAdmon.Location = New System.Drawing.Point(1016, -68)
        Me.chkAlmAdmon.Name = "chkAlmAdmon"
        Me.chkAlmAdmon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAlmAdmon.Size = New System.Drawing.Size(681, 49)
        Me.chkAlmAdmon.TabIndex = 0
        Me.chkAlmAdmon.Text = "Respetar almacén del sistema administrativo"
        Me.chkAlmAdmon.UseVisualStyleBackColor = True
        '
        'chkFechaMov
        '
        Me.chkFechaMov.Location = New System.Drawing.Point(36, 151)
        Me.chkFechaMov.Name = "chkFechaMov"
        Me.chkFechaMov.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFechaMov.Size = New System.Drawing.Size(1005, 49)
        Me.chkFechaMov.TabIndex = 29
        Me.chkFechaMov.Text = "Permitir modificar fechas en movimientos de almacén      "
        Me.chkFechaMov.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(-934, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1121, 1)
        Me.Panel1.TabIndex = 19
        Me.Panel1.Visible = False
        '
        'txtTiempoTolerancia
        '
        Me.txtTiempoTolerancia.BackColor = System.Drawing.Color.White
        Me.txtTiempoTolerancia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTiempoTolerancia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTiempoTolerancia.Location = New System.Drawing.Point(-836, 23)
        Me.txtTiempoTolerancia.Name = "txtTiempoTolerancia"
        Me.txtTiempoTolerancia.Size = New System.Drawing.Size(1022, 46)
        Me.txtTiempoTolerancia.TabIndex = 26
        Me.txtTiempoTolerancia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTiempoTolerancia.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(-2197, 51)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(1309, 47)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Tiempo de Tolerancia Seguimiento de Producción"
        Me.Label22.Visible = False
        '
        'chkFacEmpaque
        '
        Me.chkFacEmpaque.AutoSize = True
        Me.chkFacEmpaque.Location = New System.Drawing.Point(-896, -951)
        Me.chkFacEmpaque.Name = "chkFacEmpaque"
        Me.chkFacEmpaque.Size = New System.Drawing.Size(38, 42)
        Me.chkFacEmpaque.TabIndex = 31
        Me.chkFacEmpaque.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Location = New System.Drawing.Point(-951, -279)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(1667, 381)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Revisar factor de empaque"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvCatAlmacenes
        '
        Me.dgvCatAlmacenes.AllowUserToAddRows = False
        Me.dgvCatAlmacenes.AllowUserToDeleteRows = False
        Me.dgvCatAlmacenes.AllowUserToResizeColumns = False
        Me.dgvCatAlmacenes.AllowUserToResizeRows = False
        Me.dgvCatAlmacenes.BackgroundColor = System.Drawing.Color.White
        Me.dgvCatAlmacenes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatAlmacenes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCatAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCatAlmacenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Adescrip, Me.Aclave, Me.Aident})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCatAlmacenes.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCatAlmacenes.Location = New System.Drawing.Point(1022, 352)
        Me.dgvCatAlmacenes.Margin = New System.Windows.Forms.Padding(3)
        Me.dgvCatAlmacenes.MultiSelect = False
        Me.dgvCatAlmacenes.Name = "dgvCatAlmacenes"
        Me.dgvCatAlmacenes.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatAlmacenes.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCatAlmacenes.RowHeadersVisible = False
        Me.dgvCatAlmacenes.RowHeadersWidth = 51
        Me.dgvCatAlmacenes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCatAlmacenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCatAlmacenes.Size = New System.Drawing.Size(858, 721)
        Me.dgvCatAlmacenes.StandardTab = True
        Me.dgvCatAlmacenes.TabIndex = 37
        '
        'Adescrip
        '
        Me.Adescrip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Adescrip.DataPropertyName = "descrip"
        Me.Adescrip.HeaderText = "Descripción"
        Me.Adescrip.MinimumWidth = 50
        Me.Adescrip.Name = "Adescrip"
        Me.Adescrip.ReadOnly = True
        Me.Adescrip.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Adescrip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Aclave
        '
        Me.Aclave.DataPropertyName = "clave"
        Me.Aclave.HeaderText = "Clave"
        Me.Aclave.MinimumWidth = 50
        Me.Aclave.Name = "Aclave"
        Me.Aclave.ReadOnly = True
        Me.Aclave.Visible = False
        Me.Aclave.Width = 150
        '
        'Aident
        '
        Me.Aident.DataPropertyName = "ident"
        Me.Aident.HeaderText = "ident"
        Me.Aident.MinimumWidth = 225
        Me.Aident.Name = "Aident"
        Me.Aident.ReadOnly = True
        Me.Aident.Visible = False
        Me.Aident.Width = 225
        '
        'dgvCatAConcep
        '
        Me.dgvCatAConcep.AllowUserToAddRows = False
        Me.dgvCatAConcep.AllowUserToDeleteRows = False
        Me.dgvCatAConcep.AllowUserToResizeColumns = False
        Me.dgvCatAConcep.AllowUserToResizeRows = False
        Me.dgvCatAConcep.BackgroundColor = System.Drawing.Color.White
        Me.dgvCatAConcep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatAConcep.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCatAConcep.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCatAConcep.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ACdescrip, Me.ACselec})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCatAConcep.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvCatAConcep.Location = New System.Drawing.Point(3, 346)
        Me.dgvCatAConcep.Margin = New System.Windows.Forms.Padding(3)
        Me.dgvCatAConcep.MultiSelect = False
        Me.dgvCatAConcep.Name = "dgvCatAConcep"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatAConcep.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvCatAConcep.RowHeadersVisible = False
        Me.dgvCatAConcep.RowHeadersWidth = 51
        Me.dgvCatAConcep.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCatAConcep.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCatAConcep.Size = New System.Drawing.Size(-6497, 726)
        Me.dgvCatAConcep.StandardTab = True
        Me.dgvCatAConcep.TabIndex = 22
        '
        'ACdescrip
        '
        Me.ACdescrip.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ACdescrip.DataPropertyName = "descrip"
        Me.ACdescrip.HeaderText = "Descripción"
        Me.ACdescrip.MinimumWidth = 75
        Me.ACdescrip.Name = "ACdescrip"
        Me.ACdescrip.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ACdescrip.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ACselec
        '
        Me.ACselec.DataPropertyName = "selec"
        Me.ACselec.HeaderText = "Selección"
        Me.ACselec.MinimumWidth = 75
        Me.ACselec.Name = "ACselec"
        Me.ACselec.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ACselec.Width = 125
        '
        'tbpIngenieria
        '
        Me.tbpIngenieria.BackColor = System.Drawing.Color.Transparent
        Me.tbpIngenieria.Controls.Add(Me.Panel28)
        Me.tbpIngenieria.Controls.Add(Me.Panel5)
        Me.tbpIngenieria.Controls.Add(Me.Panel18)
        Me.tbpIngenieria.Controls.Add(Me.dgvCatIngenieria)
        Me.tbpIngenieria.Controls.Add(Me.dgvCatIMoldes)
        Me.tbpIngenieria.Location = New System.Drawing.Point(1980, 400)
        Me.tbpIngenieria.Name = "tbpIngenieria"
        Me.tbpIngenieria.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpIngenieria.Size = New System.Drawing.Size(4255, 712)
        Me.tbpIngenieria.TabIndex = 4
        Me.tbpIngenieria.Text = "Ingeniería"
        Me.tbpIngenieria.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel28.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel28.Controls.Add(Me.Label29)
        Me.Panel28.Location = New System.Drawing.Point(-612, 588)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(-966, 45)
        Me.Panel28.TabIndex = 39
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label29.Location = New System.Drawing.Point(-601, 590)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(820, 38)
        Me.Label29.TabIndex = 26
        Me.Label29.Text = "Catálogo de propietarios de operaciones"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(-1432, 34)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(931, 36)
        Me.Panel5.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(2086, -16869)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(839, 46)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Catálogo de elementos en la estructura"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.CheckBox2)
        Me.Panel18.Controls.Add(Me.Label90)
        Me.Panel18.Controls.Add(Me.chkMermaEstr)
        Me.Panel18.Controls.Add(Me.Label89)
        Me.Panel18.Controls.Add(Me.Label75)
        Me.Panel18.Controls.Add(Me.chkFormulas)
        Me.Panel18.Controls.Add(Me.chkNombreEstruc)
        Me.Panel18.Controls.Add(Me.Label74)
        Me.Panel18.Controls.Add(Me.chkLoteProd)
        Me.Panel18.Controls.Add(Me.Label67)
        Me.Panel18.Controls.Add(Me.lblTexto)
        Me.Panel18.Controls.Add(Me.chkDecimalProd)
        Me.Panel18.Controls.Add(Me.Label30)
        Me.Panel18.Controls.Add(Me.chkRangoDesv)
        Me.Panel18.Controls.Add(Me.nuddecimales)
        Me.Panel18.Controls.Add(Me.lbldecimal)
        Me.Panel18.Controls.Add(Me.chkCartaAprob)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Controls.Add(Me.chkEstructura)
        Me.Panel18.Location = New System.Drawing.Point(-864, -1589)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(855, 882)
        Me.Panel18.TabIndex = 5
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(-944, -1424)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(38, 42)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Location = New System.Drawing.Point(-1653, -949)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(1520, 67)
        Me.Label90.TabIndex = 7
        Me.Label90.Text = "Fórmulas"
        Me.Label90.Visible = False
        '
        'chkMermaEstr
        '
        Me.chkMermaEstr.AutoSize = True
        Me.chkMermaEstr.Location = New System.Drawing.Point(-1114, -1157)
        Me.chkMermaEstr.Name = "chkMermaEstr"
        Me.chkMermaEstr.Size = New System.Drawing.Size(35, 36)
        Me.chkMermaEstr.TabIndex = 29
        Me.chkMermaEstr.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Location = New System.Drawing.Point(-1527, -1425)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(1184, 54)
        Me.Label89.TabIndex = 30
        Me.Label89.Text = "Merma en la estructura"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Location = New System.Drawing.Point(-1251, -2063)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(1802, 51)
        Me.Label75.TabIndex = 18
        Me.Label75.Text = "Fórmulas"
        '
        'chkFormulas
        '
        Me.chkFormulas.AutoSize = True
        Me.chkFormulas.Location = New System.Drawing.Point(-44, -1456)
        Me.chkFormulas.Name = "chkFormulas"
        Me.chkFormulas.Size = New System.Drawing.Size(38, 42)
        Me.chkFormulas.TabIndex = 32
        Me.chkFormulas.UseVisualStyleBackColor = True
        '
        'chkNombreEstruc
        '
        Me.chkNombreEstruc.AutoSize = True
        Me.chkNombreEstruc.Location = New System.Drawing.Point(-1409, -879)
        Me.chkNombreEstruc.Name = "chkNombreEstruc"
        Me.chkNombreEstruc.Size = New System.Drawing.Size(38, 42)
        Me.chkNombreEstruc.TabIndex = 8
        Me.chkNombreEstruc.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(-1648, 77)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(1343, 46)
        Me.Label74.TabIndex = 21
        Me.Label74.Text = "Nombre a la estructura"
        '
        'chkLoteProd
        '
        Me.chkLoteProd.AutoSize = True
        Me.chkLoteProd.Location = New System.Drawing.Point(-995, -1453)
        Me.chkLoteProd.Name = "chkLoteProd"
        Me.chkLoteProd.Size = New System.Drawing.Size(42, 46)
        Me.chkLoteProd.TabIndex = 13
        Me.chkLoteProd.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Location = New System.Drawing.Point(-1700, -1319)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(2073, 63)
        Me.Label67.TabIndex = 10
        Me.Label67.Text = "Solicitar lote productivo de entrega"
        '
        'lblTexto
        '
        Me.lblTexto.BackColor = System.Drawing.Color.Transparent
        Me.lblTexto.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTexto.Location = New System.Drawing.Point(2063, 75)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(1458, 46)
        Me.lblTexto.TabIndex = 45
        Me.lblTexto.Text = "Nota: Los cálculos de costos e inventario se tomarán en base a los decimales del " &
    "Sistema Administrativo"
        '
        'chkDecimalProd
        '
        Me.chkDecimalProd.AutoSize = True
        Me.chkDecimalProd.Location = New System.Drawing.Point(-1447, -242)
        Me.chkDecimalProd.Name = "chkDecimalProd"
        Me.chkDecimalProd.Size = New System.Drawing.Size(16, 17)
        Me.chkDecimalProd.TabIndex = 31
        Me.chkDecimalProd.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(-2014, -1449)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(882, 67)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Rango de desviación"
        '
        'chkRangoDesv
        '
        Me.chkRangoDesv.AutoSize = True
        Me.chkRangoDesv.Location = New System.Drawing.Point(2001, 1469)
        Me.chkRangoDesv.Name = "chkRangoDesv"
        Me.chkRangoDesv.Size = New System.Drawing.Size(37, 40)
        Me.chkRangoDesv.TabIndex = 28
        Me.chkRangoDesv.UseVisualStyleBackColor = True
        '
        'nuddecimales
        '
        Me.nuddecimales.Location = New System.Drawing.Point(-1435, -245)
        Me.nuddecimales.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nuddecimales.Name = "nuddecimales"
        Me.nuddecimales.Size = New System.Drawing.Size(1121, 44)
        Me.nuddecimales.TabIndex = 22
        Me.nuddecimales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbldecimal
        '
        Me.lbldecimal.AutoSize = True
        Me.lbldecimal.BackColor = System.Drawing.Color.Transparent
        Me.lbldecimal.Location = New System.Drawing.Point(-1776, -228)
        Me.lbldecimal.Name = "lbldecimal"
        Me.lbldecimal.Size = New System.Drawing.Size(1084, 46)
        Me.lbldecimal.TabIndex = 36
        Me.lbldecimal.Text = "Decimales"
        '
        'chkCartaAprob
        '
        Me.chkCartaAprob.AutoSize = True
        Me.chkCartaAprob.Location = New System.Drawing.Point(-1871, 863)
        Me.chkCartaAprob.Name = "chkCartaAprob"
        Me.chkCartaAprob.Size = New System.Drawing.Size(40, 46)
        Me.chkCartaAprob.TabIndex = 20
        Me.chkCartaAprob.UseVisualStyleBackColor = True
        Me.chkCartaAprob.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(-1776, -421)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1124, 61)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Revisar estructura"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(-1630, -460)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(1560, 38)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Revisar Carta de Aprobación"
        Me.Label18.Visible = False
        '
        'chkEstructura
        '
        Me.chkEstructura.AutoSize = True
        Me.chkEstructura.Enabled = False
        Me.chkEstructura.Location = New System.Drawing.Point(-1409, 3)
        Me.chkEstructura.Name = "chkEstructura"
        Me.chkEstructura.Size = New System.Drawing.Size(39, 45)
        Me.chkEstructura.TabIndex = 1
        Me.chkEstructura.UseVisualStyleBackColor = True
        '
        'dgvCatIngenieria
        '
        Me.dgvCatIngenieria.AllowUserToAddRows = False
        Me.dgvCatIngenieria.AllowUserToDeleteRows = False
        Me.dgvCatIngenieria.AllowUserToResizeColumns = False
        Me.dgvCatIngenieria.AllowUserToResizeRows = False
        Me.dgvCatIngenieria.BackgroundColor = System.Drawing.Color.White
        Me.dgvCatIngenieria.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatIngenieria.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvCatIngenieria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCatIngenieria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Iclave, Me.Idescrip, Me.Iident, Me.cSelec1, Me.cSelec2})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCatIngenieria.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCatIngenieria.Location = New System.Drawing.Point(2060, -2867)
        Me.dgvCatIngenieria.Margin = New System.Windows.Forms.Padding(3)
        Me.dgvCatIngenieria.MultiSelect = False
        Me.dgvCatIngenieria.Name = "dgvCatIngenieria"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCatIngenieria.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvCatIngenieria.RowHeadersVisible = False
        Me.dgvCatIngenieria.RowHeadersWidth = 51
        Me.dgvCatIngenieria.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCatIngenieria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCatIngenieria.Size = New System.Drawing.Size(4253, 3757)
        Me.dgvCatIngenieria.StandardTab = True
        Me.dgvCatIngenieria.TabIndex = 21
        '
        'Iclave
        '
        Me.Iclave.DataPropertyName = "clave"
        Me.Iclave.HeaderText = "Clave"
        Me.Iclave.MinimumWidth = 50
        Me.Iclave.Name = "Iclave"
        Me.Iclave.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Iclave.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    End Sub

End Class
