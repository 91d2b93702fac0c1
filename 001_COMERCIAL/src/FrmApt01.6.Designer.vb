Partial Class FrmApt01
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmApt01))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cFabricacionM.Width = 90
        Me.cCaducidadM.HeaderText = "Caducidad"
        Me.cCaducidadM.MinimumWidth = 6
        Me.cCaducidadM.Name = "cCaducidadM"
        Me.cCaducidadM.ReadOnly = True
        Me.cCaducidadM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cCaducidadM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCaducidadM.Width = 90
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDisponibleM.DefaultCellStyle = DataGridViewCellStyle4
        Me.cDisponibleM.HeaderText = "Disponible"
        Me.cDisponibleM.MinimumWidth = 6
        Me.cDisponibleM.Name = "cDisponibleM"
        Me.cDisponibleM.ReadOnly = True
        Me.cDisponibleM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDisponibleM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDisponibleM.Width = 90
        Me.cCantidadM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadM.DefaultCellStyle = DataGridViewCellStyle8
        Me.cCantidadM.HeaderText = "Cantidad"
        Me.cCantidadM.MinimumWidth = 6
        Me.cCantidadM.Name = "cCantidadM"
        Me.cIdCapaM.HeaderText = "idCapa"
        Me.cIdCapaM.MinimumWidth = 6
        Me.cIdCapaM.Name = "cIdCapaM"
        Me.cIdCapaM.Visible = False
        Me.cIdCapaM.Width = 125
        Me.cFolioM.HeaderText = "folioDoc"
        Me.cFolioM.MinimumWidth = 6
        Me.cFolioM.Name = "cFolioM"
        Me.cFolioM.Visible = False
        Me.cFolioM.Width = 125
        Me.cSelecMulti.HeaderText = "Select."
        Me.cSelecMulti.Name = "cSelecMulti"
        Me.cSelecMulti.Width = 50
        Me.miniToolStrip.AccessibleName = "Selección de nuevo elemento"
        Me.miniToolStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.miniToolStrip.AutoSize = False
        Me.miniToolStrip.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.miniToolStrip.BackgroundImage = My.Resources.Resources.BarraM
        Me.miniToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.miniToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.miniToolStrip.Size = New System.Drawing.Size(2135, 32)
        Me.miniToolStrip.TabIndex = 0
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Image = My.Resources.Resources.nuevo1
        Me.tsbNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevo.Name = "tsbNuevo"
        Me.tsbNuevo.Size = New System.Drawing.Size(81, 74)
        Me.tsbNuevo.Text = "Nuevo"
        Me.tsbNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 77)
        '
        'tsbAgregar
        '
        Me.tsbAgregar.Image = My.Resources.Resources.agregar
        Me.tsbAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbAgregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregar.Name = "tsbAgregar"
        Me.tsbAgregar.Size = New System.Drawing.Size(85, 74)
        Me.tsbAgregar.Text = "Agregar"
        Me.tsbAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbAgregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbEliminar
        '
        Me.tsbEliminar.Image = My.Resources.Resources.eliminar2
        Me.tsbEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminar.Name = "tsbEliminar"
        Me.tsbEliminar.Size = New System.Drawing.Size(91, 74)
        Me.tsbEliminar.Text = "Eliminar"
        Me.tsbEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEliminar.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 77)
        '
        'tsbGuardar
        '
        Me.tsbGuardar.Image = My.Resources.Resources.guardar1
        Me.tsbGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGuardar.Name = "tsbGuardar"
        Me.tsbGuardar.Size = New System.Drawing.Size(86, 74)
        Me.tsbGuardar.Text = "Guardar"
        Me.tsbGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCerrarOp
        '
        Me.tsbCerrarOp.Image = My.Resources.Resources.candadoCerrado
        Me.tsbCerrarOp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrarOp.Name = "tsbCerrarOp"
        Me.tsbCerrarOp.Size = New System.Drawing.Size(89, 74)
        Me.tsbCerrarOp.Text = "Cerrar O.P."
        Me.tsbCerrarOp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbCerrarOp.ToolTipText = "Cerrar Orden de Producción"
        Me.tsbCerrarOp.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 77)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.print2
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(138, 77)
        Me.ToolStripButton2.Text = "Plan. vs Prod."
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "Planeado Vs, Producido"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.salir
        Me.tsbSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(75, 77)
        Me.tsbSalir.Text = "  Salir "
        Me.tsbSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(690, 68)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(14, 13)
        Me.lblNombre.TabIndex = 88
        Me.lblNombre.Text = "L"
        Me.lblNombre.Visible = False
        '
        'txtPwd
        '
        Me.txtPwd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPwd.Location = New System.Drawing.Point(607, 33)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.Size = New System.Drawing.Size(153, 20)
        Me.txtPwd.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(604, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 14)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Acceso"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtPwd)
        Me.Panel1.Controls.Add(Me.lblNombre)
        Me.Panel1.Controls.Add(Me.tstMenu)
        Me.Panel1.Location = New System.Drawing.Point(1, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(769, 81)
        Me.Panel1.TabIndex = 91
        '
        'tstMenu
        '
        Me.tstMenu.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tstMenu.BackgroundImage = My.Resources.Resources.BarraM
        Me.tstMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tstMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tstMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tstMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuevo, Me.ToolStripSeparator3, Me.tsbAgregar, Me.tsbEliminar, Me.ToolStripSeparator4, Me.tsbGuardar, Me.tsbCerrarOp, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.tsbSalir})
        Me.tstMenu.Location = New System.Drawing.Point(2, 0)
        Me.tstMenu.Name = "tstMenu"
        Me.tstMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tstMenu.Size = New System.Drawing.Size(765, 78)
        Me.tstMenu.TabIndex = 22
        Me.tstMenu.Text = "ToolStrip1"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtLoteCom)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.txtLoteProd)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.dtpCaducudad)
        Me.GroupBox9.Controls.Add(Me.dtpFabricacion)
        Me.GroupBox9.Controls.Add(Me.txtLoteMasivo)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.GroupBox9.Controls.Add(Me.txtSerieInicio)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.txtTotalSerie)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Location = New System.Drawing.Point(690, 16)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(379, 141)
        Me.GroupBox9.TabIndex = 169
        Me.GroupBox9.TabStop = False
        '
        'txtLoteCom
        '
        Me.txtLoteCom.BackColor = System.Drawing.SystemColors.Control
        Me.txtLoteCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoteCom.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtLoteCom.Location = New System.Drawing.Point(97, 94)
        Me.txtLoteCom.MaxLength = 30
        Me.txtLoteCom.Name = "txtLoteCom"
        Me.txtLoteCom.Size = New System.Drawing.Size(185, 20)
        Me.txtLoteCom.TabIndex = 191
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(20, 93)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 198
        Me.Label43.Text = "Lote comercial"
        '
        'txtLoteProd
        '
        Me.txtLoteProd.BackColor = System.Drawing.SystemColors.Control
        Me.txtLoteProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoteProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLoteProd.Location = New System.Drawing.Point(97, 70)
        Me.txtLoteProd.MaxLength = 20
        Me.txtLoteProd.Name = "txtLoteProd"
        Me.txtLoteProd.Size = New System.Drawing.Size(185, 20)
        Me.txtLoteProd.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(11, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 13)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "Lote Productivo"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(50, 49)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 168
        Me.Label42.Text = "Caducidad"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(50, 26)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 13)
        Me.Label41.TabIndex = 166
        Me.Label41.Text = "Fabricación"
        '
        'dtpCaducudad
        '
        Me.dtpCaducudad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCaducudad.Location = New System.Drawing.Point(97, 44)
        Me.dtpCaducudad.Name = "dtpCaducudad"
        Me.dtpCaducudad.Size = New System.Drawing.Size(186, 20)
        Me.dtpCaducudad.TabIndex = 7
        '
        'dtpFabricacion
        '
        Me.dtpFabricacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFabricacion.Location = New System.Drawing.Point(97, 20)
        Me.dtpFabricacion.Name = "dtpFabricacion"
        Me.dtpFabricacion.Size = New System.Drawing.Size(186, 20)
        Me.dtpFabricacion.TabIndex = 6
        '
        'txtLoteMasivo
        '
        Me.txtLoteMasivo.BackColor = System.Drawing.SystemColors.Control
        Me.txtLoteMasivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoteMasivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLoteMasivo.Location = New System.Drawing.Point(97, 115)
        Me.txtLoteMasivo.MaxLength = 30
        Me.txtLoteMasivo.Name = "txtLoteMasivo"
        Me.txtLoteMasivo.Size = New System.Drawing.Size(185, 20)
        Me.txtLoteMasivo.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(24, 117)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Lote Operativo"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(911, 41)
        Me.TextBox2.MaxLength = 10
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(178, 20)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Visible = False
        '
        'txtSerieInicio
        '
        Me.txtSerieInicio.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerieInicio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerieInicio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerieInicio.Location = New System.Drawing.Point(97, 71)
        Me.txtSerieInicio.MaxLength = 25
        Me.txtSerieInicio.Name = "txtSerieInicio"
        Me.txtSerieInicio.Size = New System.Drawing.Size(195, 20)
        Me.txtSerieInicio.TabIndex = 15
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 74)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(79, 13)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Serie inicial"
        '
        'txtTotalSerie
        '
        Me.txtTotalSerie.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalSerie.Location = New System.Drawing.Point(95, 47)
        Me.txtTotalSerie.MaxLength = 11
        Me.txtTotalSerie.Name = "txtTotalSerie"
        Me.txtTotalSerie.Size = New System.Drawing.Size(57, 20)
        Me.txtTotalSerie.TabIndex = 14
        Me.txtTotalSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(36, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Cantidad"
        '
        'Panel27
        '
        Me.Panel27.AutoSize = True
        Me.Panel27.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel27.Controls.Add(Me.Label37)
        Me.Panel27.Controls.Add(Me.ToolStrip12)
        Me.Panel27.Location = New System.Drawing.Point(12, 111)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(205, 29)
        Me.Panel27.TabIndex = 109
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label37.Location = New System.Drawing.Point(27, 7)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 15)
        Me.Label37.TabIndex = 148
        Me.Label37.Text = "Generación masiva de series"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip12
        '
        Me.ToolStrip12.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip12.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip12.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton18, Me.ToolStripButton20})
        Me.ToolStrip12.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip12.Name = "ToolStrip12"
        Me.ToolStrip12.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip12.Size = New System.Drawing.Size(30, 39)
        Me.ToolStrip12.TabIndex = 147
        Me.ToolStrip12.Text = "ToolStrip12"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Image = My.Resources.Resources.si
        Me.ToolStripButton18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton18.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(101, 19)
        Me.ToolStripButton18.Text = "Aceptar"
        Me.ToolStripButton18.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Image = My.Resources.Resources.cross
        Me.ToolStripButton20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButton20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(109, 19)
        Me.ToolStripButton20.Text = "Cancelar"
        Me.ToolStripButton20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'pnlAsignacionMasiva
        '
        Me.pnlAsignacionMasiva.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAsignacionMasiva.Controls.Add(Me.Panel27)
        Me.pnlAsignacionMasiva.Controls.Add(Me.GroupBox9)
        Me.pnlAsignacionMasiva.Location = New System.Drawing.Point(5150, 414)
        Me.pnlAsignacionMasiva.Name = "pnlAsignacionMasiva"
        Me.pnlAsignacionMasiva.Size = New System.Drawing.Size(1085, 158)
        Me.pnlAsignacionMasiva.TabIndex = 82
        Me.pnlAsignacionMasiva.Visible = False
        '
        'codigo
        '
        Me.codigo.HeaderText = "Código"
        Me.codigo.MinimumWidth = 6
        Me.codigo.Name = "codigo"
        Me.codigo.ReadOnly = True
        Me.codigo.Width = 100
        '
        'descrip
        '
        Me.descrip.HeaderText = "Producto"
        Me.descrip.MinimumWidth = 6
        Me.descrip.Name = "descrip"
        Me.descrip.ReadOnly = True
        Me.descrip.Width = 250
        '
        'almacen
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N3"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.almacen.DefaultCellStyle = DataGridViewCellStyle1
        Me.almacen.HeaderText = "Almacén"
        Me.almacen.MinimumWidth = 6
        Me.almacen.Name = "almacen"
        Me.almacen.ReadOnly = True
        Me.almacen.Width = 120
        '
        'cant
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cant.DefaultCellStyle = DataGridViewCellStyle2
        Me.cant.HeaderText = "Cantidad"
        Me.cant.MinimumWidth = 6
        Me.cant.Name = "cant"
        Me.cant.Width = 90
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ord. Prod."
        Me.Column5.MinimumWidth = 6
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 80
        '
        'idProd1
        '
        Me.idProd1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.idProd1.HeaderText = "idProd"
        Me.idProd1.MinimumWidth = 6
        Me.idProd1.Name = "idProd1"
        Me.idProd1.ReadOnly = True
        Me.idProd1.Visible = False
        '
        'idAlm1
        '
        Me.idAlm1.HeaderText = "idAlm"
        Me.idAlm1.MinimumWidth = 6
        Me.idAlm1.Name = "idAlm1"
        Me.idAlm1.ReadOnly = True
        Me.idAlm1.Visible = False
        Me.idAlm1.Width = 125
        '
        'idUnidad1
        '
        Me.idUnidad1.HeaderText = "idUnidad"
        Me.idUnidad1.MinimumWidth = 6
        Me.idUnidad1.Name = "idUnidad1"
        Me.idUnidad1.ReadOnly = True
        Me.idUnidad1.Visible = False
        Me.idUnidad1.Width = 125
        '
        'lote2
        '
        Me.lote2.HeaderText = "Lote"
        Me.lote2.MinimumWidth = 6
        Me.lote2.Name = "lote2"
        Me.lote2.ReadOnly = True
        Me.lote2.Visible = False
        Me.lote2.Width = 125
        '
        'DocExt
        '
        Me.DocExt.HeaderText = "DoctoExt"
        Me.DocExt.MinimumWidth = 6
        Me.DocExt.Name = "DocExt"
        Me.DocExt.ReadOnly = True
        Me.DocExt.Visible = False
        Me.DocExt.Width = 125
        '
        'cseries
        '
        Me.cseries.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cseries.HeaderText = "Series"
        Me.cseries.MinimumWidth = 6
        Me.cseries.Name = "cseries"
        Me.cseries.ReadOnly = True
        Me.cseries.Visible = False
        '
        'Cproceso
        '
        Me.Cproceso.HeaderText = "Proceso"
        Me.Cproceso.MinimumWidth = 6
        Me.Cproceso.Name = "Cproceso"
        Me.Cproceso.ReadOnly = True
        Me.Cproceso.Visible = False
        Me.Cproceso.Width = 125
        '
        'cCosto
        '
        Me.cCosto.HeaderText = "Costo"
        Me.cCosto.MinimumWidth = 6
        Me.cCosto.Name = "cCosto"
        Me.cCosto.ReadOnly = True
        Me.cCosto.Width = 90
        '
        'cCostoMP
        '
        Me.cCostoMP.HeaderText = "Costo MP"
        Me.cCostoMP.MinimumWidth = 6
        Me.cCostoMP.Name = "cCostoMP"
        Me.cCostoMP.ReadOnly = True
        Me.cCostoMP.Visible = False
        Me.cCostoMP.Width = 90
        '
        'cCostoServ
        '
        Me.cCostoServ.HeaderText = "Costo Serv"
        Me.cCostoServ.MinimumWidth = 6
        Me.cCostoServ.Name = "cCostoServ"
        Me.cCostoServ.ReadOnly = True
        Me.cCostoServ.Visible = False
        Me.cCostoServ.Width = 90
        '
        'cObserv1
        '
        Me.cObserv1.HeaderText = "Observaciones"
        Me.cObserv1.MinimumWidth = 6
        Me.cObserv1.Name = "cObserv1"
        Me.cObserv1.Width = 200
        '
        'Column4
        '
        Me.Column4.HeaderText = "Devolución"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        Me.Column4.Width = 80
        '
        'FrmApt01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 660)
        Me.Controls.Add(Me.pnlAsignacionMasiva)
        Me.Controls.Add(Me.pnlCapasMulti)
        Me.Controls.Add(Me.pnlSeries)
        Me.Controls.Add(Me.pnlSeguimiento)
        Me.Controls.Add(Me.pnlSeriesDev)
        Me.Controls.Add(Me.pnlMovCapas)
        Me.Controls.Add(Me.pnlMovCapasDev)
        Me.Controls.Add(Me.pnlSubProd)
        Me.Controls.Add(Me.pnlAdmon)
        Me.Controls.Add(Me.pnlAutoriza)
        Me.Controls.Add(Me.pnlConcepto)
        Me.Controls.Add(Me.dgvExtra)
        Me.Controls.Add(Me.PnlMovAuto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlMsg)
        Me.Controls.Add(Me.grbEncabezado)
        Me.Controls.Add(Me.grbDetalle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmApt01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistemas Ejemplo S. de R.L de C.V.  :: <Selecciona  Movimiento...>"
        Me.grbEncabezado.ResumeLayout(False)
        Me.grbEncabezado.PerformLayout()
        Me.pnlMovCapas.ResumeLayout(False)
        Me.pnlMovCapas.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.dgvCapas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbDetalle.ResumeLayout(False)
        CType(Me.dgvEntradas2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.DgvEntradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMsg.ResumeLayout(False)
        Me.pnlMsg.PerformLayout()
        CType(Me.PicMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMovAuto.ResumeLayout(False)
        Me.PnlMovAuto.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvMovExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvExtra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConcepto.ResumeLayout(False)
        Me.pnlConcepto.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pnlAutoriza.ResumeLayout(False)
        Me.pnlAutoriza.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.pnlAdmon.ResumeLayout(False)
        Me.pnlAdmon.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.pnlSeries.ResumeLayout(False)
        Me.pnlSeries.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlGenMasi.ResumeLayout(False)
        Me.pnlGenMasi.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSubProd.ResumeLayout(False)
        Me.pnlSubProd.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dgvSubProd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.dgvCapasDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.pnlMovCapasDev.ResumeLayout(False)
        Me.pnlMovCapasDev.PerformLayout()
        Me.pnlSeriesDev.ResumeLayout(False)
        Me.pnlSeriesDev.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.dgvSeriesDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeguimiento.ResumeLayout(False)
        CType(Me.TreeGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapasMulti.ResumeLayout(False)
        Me.pnlCapasMulti.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dgvCapaMulti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tstMenu.ResumeLayout(False)
        Me.tstMenu.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.ToolStrip12.ResumeLayout(False)
        Me.ToolStrip12.PerformLayout()
        Me.pnlAsignacionMasiva.ResumeLayout(False)
        Me.pnlAsignacionMasiva.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
