Partial Class FrmUti02
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tstAnalizar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tstSalir = New System.Windows.Forms.ToolStripButton()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.picMensajes = New System.Windows.Forms.PictureBox()
        Me.pnlBuscaProd = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pgbTablas = New System.Windows.Forms.ProgressBar()
        Me.pgbProceso = New System.Windows.Forms.ProgressBar()
        Me.txtRuta = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdF3P = New System.Windows.Forms.Button()
        Me.txtCodigoP = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pnlConfig = New System.Windows.Forms.Panel()
        Me.chk28 = New System.Windows.Forms.CheckBox()
        Me.chk27 = New System.Windows.Forms.CheckBox()
        Me.chk26 = New System.Windows.Forms.CheckBox()
        Me.chk25 = New System.Windows.Forms.CheckBox()
        Me.chk24 = New System.Windows.Forms.CheckBox()
        Me.chk23 = New System.Windows.Forms.CheckBox()
        Me.chk22 = New System.Windows.Forms.CheckBox()
        Me.chk21 = New System.Windows.Forms.CheckBox()
        Me.chk20 = New System.Windows.Forms.CheckBox()
        Me.chk19 = New System.Windows.Forms.CheckBox()
        Me.chk18 = New System.Windows.Forms.CheckBox()
        Me.chk17 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk05 = New System.Windows.Forms.CheckBox()
        Me.chk04 = New System.Windows.Forms.CheckBox()
        Me.chk03 = New System.Windows.Forms.CheckBox()
        Me.chk02 = New System.Windows.Forms.CheckBox()
        Me.chk16 = New System.Windows.Forms.CheckBox()
        Me.chk15 = New System.Windows.Forms.CheckBox()
        Me.chk14 = New System.Windows.Forms.CheckBox()
        Me.chk13 = New System.Windows.Forms.CheckBox()
        Me.chk12 = New System.Windows.Forms.CheckBox()
        Me.chk11 = New System.Windows.Forms.CheckBox()
        Me.chk10 = New System.Windows.Forms.CheckBox()
        Me.chk09 = New System.Windows.Forms.CheckBox()
        Me.chk08 = New System.Windows.Forms.CheckBox()
        Me.chk07 = New System.Windows.Forms.CheckBox()
        Me.chk06 = New System.Windows.Forms.CheckBox()
        Me.chk01 = New System.Windows.Forms.CheckBox()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarObserv = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarObserv = New System.Windows.Forms.ToolStripButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk29 = New System.Windows.Forms.CheckBox()
        Me.chk30 = New System.Windows.Forms.CheckBox()
        Me.pnlMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlMsg.SuspendLayout()
        CType(Me.picMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBuscaProd.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlConfig.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.BackgroundImage = My.Resources.Resources.BarraM
        Me.pnlMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMenu.Controls.Add(Me.ToolStrip1)
        Me.pnlMenu.Location = New System.Drawing.Point(-3, 1)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(4000, 62)
        Me.pnlMenu.TabIndex = 19
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstAnalizar, Me.ToolStripButton1, Me.tstSalir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1154, 60)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tstAnalizar
        '
        Me.tstAnalizar.Image = My.Resources.Resources.agregar
        Me.tstAnalizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tstAnalizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstAnalizar.Name = "tstAnalizar"
        Me.tstAnalizar.Size = New System.Drawing.Size(75, 56)
        Me.tstAnalizar.Text = "Importar"
        Me.tstAnalizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tstAnalizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstAnalizar.ToolTipText = "Importar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.configuracion
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(117, 56)
        Me.ToolStripButton1.Text = "Configurar"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Importar"
        '
        'tstSalir
        '
        Me.tstSalir.BackColor = System.Drawing.Color.Transparent
        Me.tstSalir.ForeColor = System.Drawing.SystemColors.InfoText
        Me.tstSalir.Image = My.Resources.Resources.salir
        Me.tstSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tstSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstSalir.Name = "tstSalir"
        Me.tstSalir.Size = New System.Drawing.Size(52, 56)
        Me.tstSalir.Text = "Salir"
        Me.tstSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tstSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnlMsg
        '
        Me.pnlMsg.AutoSize = True
        Me.pnlMsg.BackgroundImage = My.Resources.Resources.BarraI
        Me.pnlMsg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMsg.Controls.Add(Me.lblinfo)
        Me.pnlMsg.Controls.Add(Me.picMensajes)
        Me.pnlMsg.Location = New System.Drawing.Point(-1, -1)
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Size = New System.Drawing.Size(1354, 65)
        Me.pnlMsg.TabIndex = 20
        '
        'lblinfo
        '
        Me.lblinfo.AutoSize = True
        Me.lblinfo.BackColor = System.Drawing.Color.Transparent
        Me.lblinfo.Location = New System.Drawing.Point(-3, 46)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(1276, 17)
        Me.lblinfo.TabIndex = 22
        '
        'picMensajes
        '
        Me.picMensajes.BackColor = System.Drawing.Color.Transparent
        Me.picMensajes.Image = My.Resources.Resources.information_white
        Me.picMensajes.Location = New System.Drawing.Point(225, 4)
        Me.picMensajes.Name = "picMensajes"
        Me.picMensajes.Size = New System.Drawing.Size(55, 54)
        Me.picMensajes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMensajes.TabIndex = 18
        Me.picMensajes.TabStop = False
        Me.picMensajes.Visible = False
        '
        'pnlBuscaProd
        '
        Me.pnlBuscaProd.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlBuscaProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBuscaProd.Controls.Add(Me.Panel3)
        Me.pnlBuscaProd.Controls.Add(Me.txtRuta)
        Me.pnlBuscaProd.Controls.Add(Me.Panel1)
        Me.pnlBuscaProd.Controls.Add(Me.Panel5)
        Me.pnlBuscaProd.Controls.Add(Me.Label3)
        Me.pnlBuscaProd.Controls.Add(Me.cmdF3P)
        Me.pnlBuscaProd.Controls.Add(Me.txtCodigoP)
        Me.pnlBuscaProd.Controls.Add(Me.Label21)
        Me.pnlBuscaProd.Location = New System.Drawing.Point(3, 65)
        Me.pnlBuscaProd.Name = "pnlBuscaProd"
        Me.pnlBuscaProd.Size = New System.Drawing.Size(982, 108)
        Me.pnlBuscaProd.TabIndex = 21
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.pgbTablas)
        Me.Panel3.Controls.Add(Me.pgbProceso)
        Me.Panel3.Location = New System.Drawing.Point(12, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(958, 75)
        Me.Panel3.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 22)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Importando..."
        '
        'pgbTablas
        '
        Me.pgbTablas.Location = New System.Drawing.Point(21, 0)
        Me.pgbTablas.Name = "pgbTablas"
        Me.pgbTablas.Size = New System.Drawing.Size(895, 10)
        Me.pgbTablas.TabIndex = 7
        '
        'pgbProceso
        '
        Me.pgbProceso.Location = New System.Drawing.Point(2, 29)
        Me.pgbProceso.Name = "pgbProceso"
        Me.pgbProceso.Size = New System.Drawing.Size(955, 39)
        Me.pgbProceso.TabIndex = 6
        '
        'txtRuta
        '
        Me.txtRuta.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtRuta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRuta.Enabled = False
        Me.txtRuta.Location = New System.Drawing.Point(12, 79)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(957, 20)
        Me.txtRuta.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(664, -16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(0, 1)
        Me.Panel1.TabIndex = 26
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(325, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(28, 1)
        Me.Panel2.TabIndex = 34
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(346, 41)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(0, 2)
        Me.Panel5.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(1, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Ruta"
        '
        'cmdF3P
        '
        Me.cmdF3P.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdF3P.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdF3P.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmdF3P.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.cmdF3P.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdF3P.Location = New System.Drawing.Point(195, 1)
        Me.cmdF3P.Name = "cmdF3P"
        Me.cmdF3P.Size = New System.Drawing.Size(16, 18)
        Me.cmdF3P.TabIndex = 1
        Me.cmdF3P.Text = "F3"
        Me.cmdF3P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdF3P.UseVisualStyleBackColor = False
        '
        'txtCodigoP
        '
        Me.txtCodigoP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtCodigoP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodigoP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoP.Location = New System.Drawing.Point(73, -1)
        Me.txtCodigoP.Name = "txtCodigoP"
        Me.txtCodigoP.Size = New System.Drawing.Size(114, 20)
        Me.txtCodigoP.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label21.Location = New System.Drawing.Point(11, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 14)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Empresa"
        '
        'pnlConfig
        '
        Me.pnlConfig.AutoScroll = True
        Me.pnlConfig.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.pnlConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConfig.Controls.Add(Me.chk30)
        Me.pnlConfig.Controls.Add(Me.chk29)
        Me.pnlConfig.Controls.Add(Me.chk28)
        Me.pnlConfig.Controls.Add(Me.chk27)
        Me.pnlConfig.Controls.Add(Me.chk26)
        Me.pnlConfig.Controls.Add(Me.chk25)
        Me.pnlConfig.Controls.Add(Me.chk24)
        Me.pnlConfig.Controls.Add(Me.chk23)
        Me.pnlConfig.Controls.Add(Me.chk22)
        Me.pnlConfig.Controls.Add(Me.chk21)
        Me.pnlConfig.Controls.Add(Me.chk20)
        Me.pnlConfig.Controls.Add(Me.chk19)
        Me.pnlConfig.Controls.Add(Me.chk18)
        Me.pnlConfig.Controls.Add(Me.chk17)
        Me.pnlConfig.Controls.Add(Me.Label8)
        Me.pnlConfig.Controls.Add(Me.Label7)
        Me.pnlConfig.Controls.Add(Me.Label6)
        Me.pnlConfig.Controls.Add(Me.Label5)
        Me.pnlConfig.Controls.Add(Me.Label4)
        Me.pnlConfig.Controls.Add(Me.chk05)
        Me.pnlConfig.Controls.Add(Me.chk04)
        Me.pnlConfig.Controls.Add(Me.chk03)
        Me.pnlConfig.Controls.Add(Me.chk02)
        Me.pnlConfig.Controls.Add(Me.chk16)
        Me.pnlConfig.Controls.Add(Me.chk15)
        Me.pnlConfig.Controls.Add(Me.chk14)
        Me.pnlConfig.Controls.Add(Me.chk13)
        Me.pnlConfig.Controls.Add(Me.chk12)
        Me.pnlConfig.Controls.Add(Me.chk11)
        Me.pnlConfig.Controls.Add(Me.chk10)
        Me.pnlConfig.Controls.Add(Me.chk09)
        Me.pnlConfig.Controls.Add(Me.chk08)
        Me.pnlConfig.Controls.Add(Me.chk07)
        Me.pnlConfig.Controls.Add(Me.chk06)
        Me.pnlConfig.Controls.Add(Me.chk01)
        Me.pnlConfig.Controls.Add(Me.ToolStrip5)
        Me.pnlConfig.Controls.Add(Me.Label2)
        Me.pnlConfig.Location = New System.Drawing.Point(1282, 121)
        Me.pnlConfig.Name = "pnlConfig"
        Me.pnlConfig.Size = New System.Drawing.Size(1112, 1112)
        Me.pnlConfig.TabIndex = 22
        Me.pnlConfig.Visible = False
        '
        'chk28
        '
        Me.chk28.AutoSize = True
        Me.chk28.Location = New System.Drawing.Point(182, 141)
        Me.chk28.Name = "chk28"
        Me.chk28.Size = New System.Drawing.Size(102, 18)
        Me.chk28.TabIndex = 26
        Me.chk28.Text = "Accesos Directos"
        Me.chk28.UseVisualStyleBackColor = True
        '
        'chk27
        '
        Me.chk27.AutoSize = True
        Me.chk27.Location = New System.Drawing.Point(346, 26)
        Me.chk27.Name = "chk27"
        Me.chk27.Size = New System.Drawing.Size(69, 18)
        Me.chk27.TabIndex = 25
        Me.chk27.Text = "Permisos"
        Me.chk27.UseVisualStyleBackColor = True
        '
        'chk26
        '
        Me.chk26.AutoSize = True
        Me.chk26.Location = New System.Drawing.Point(545, 50)
        Me.chk26.Name = "chk26"
        Me.chk26.Size = New System.Drawing.Size(67, 18)
        Me.chk26.TabIndex = 28
        Me.chk26.Text = "Usuarios"
        Me.chk26.UseVisualStyleBackColor = True
        '
        'chk25
        '
        Me.chk25.AutoSize = True
        Me.chk25.Location = New System.Drawing.Point(915, 420)
        Me.chk25.Name = "chk25"
        Me.chk25.Size = New System.Drawing.Size(140, 18)
        Me.chk25.TabIndex = 21
        Me.chk25.Text = "Calendario Destajo"
        Me.chk25.UseVisualStyleBackColor = True
        '
        'chk24
        '
        Me.chk24.AutoSize = True
        Me.chk24.Location = New System.Drawing.Point(345, 220)
        Me.chk24.Name = "chk24"
        Me.chk24.Size = New System.Drawing.Size(186, 18)
        Me.chk24.TabIndex = 23
        Me.chk24.Text = "Configuración de Etiqueta"
        Me.chk24.UseVisualStyleBackColor = True
        '
        'chk23
        '
        Me.chk23.AutoSize = True
        Me.chk23.Location = New System.Drawing.Point(345, 89)
        Me.chk23.Name = "chk23"
        Me.chk23.Size = New System.Drawing.Size(207, 18)
        Me.chk23.TabIndex = 14
        Me.chk23.Text = "Gastos Extras de Producción"
        Me.chk23.UseVisualStyleBackColor = True
        '
        'chk22
        '
        Me.chk22.AutoSize = True
        Me.chk22.Location = New System.Drawing.Point(965, 276)
        Me.chk22.Name = "chk22"
        Me.chk22.Size = New System.Drawing.Size(68, 18)
        Me.chk22.TabIndex = 17
        Me.chk22.Text = "Formulas"
        Me.chk22.UseVisualStyleBackColor = True
        '
        'chk21
        '
        Me.chk21.AutoSize = True
        Me.chk21.Location = New System.Drawing.Point(655, 109)
        Me.chk21.Name = "chk21"
        Me.chk21.Size = New System.Drawing.Size(270, 18)
        Me.chk21.TabIndex = 12
        Me.chk21.Text = "Factor de Distribución de Gastos"
        Me.chk21.UseVisualStyleBackColor = False
        '
        'chk20
        '
        Me.chk20.AutoSize = True
        Me.chk20.Location = New System.Drawing.Point(3, 107)
        Me.chk20.Name = "chk20"
        Me.chk20.Size = New System.Drawing.Size(108, 18)
        Me.chk20.TabIndex = 9
        Me.chk20.Text = "Departamentos"
        Me.chk20.UseVisualStyleBackColor = True
        '
        'chk19
        '
        Me.chk19.AutoSize = True
        Me.chk19.Location = New System.Drawing.Point(230, 89)
        Me.chk19.Name = "chk19"
        Me.chk19.Size = New System.Drawing.Size(157, 18)
        Me.chk19.TabIndex = 13
        Me.chk19.Text = "Conceptos Improductivos"
        Me.chk19.UseVisualStyleBackColor = True
        '
        'chk18
        '
        Me.chk18.AutoSize = True
        Me.chk18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk18.Location = New System.Drawing.Point(345, 53)
        Me.chk18.Name = "chk18"
        Me.chk18.Size = New System.Drawing.Size(93, 18)
        Me.chk18.TabIndex = 30
        Me.chk18.Text = "Subproductos"
        Me.chk18.UseVisualStyleBackColor = True
        '
        'chk17
        '
        Me.chk17.AutoSize = True
        Me.chk17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk17.Location = New System.Drawing.Point(5, 263)
        Me.chk17.Name = "chk17"
        Me.chk17.Size = New System.Drawing.Size(138, 18)
        Me.chk17.TabIndex = 31
        Me.chk17.Text = "Sustitución Multiple"
        Me.chk17.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(246, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 20)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "*"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(560, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 22)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "*"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(0, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 20)
        Me.Label6.TabIndex = 145
        Me.Label6.Text = "*"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(-1, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 22)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "*"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(1, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 22)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "*"
        '
        'chk05
        '
        Me.chk05.AutoSize = True
        Me.chk05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk05.Location = New System.Drawing.Point(778, 137)
        Me.chk05.Name = "chk05"
        Me.chk05.Size = New System.Drawing.Size(52, 18)
        Me.chk05.TabIndex = 2
        Me.chk05.Text = "Grupos"
        Me.chk05.UseVisualStyleBackColor = True
        '
        'chk04
        '
        Me.chk04.AutoSize = True
        Me.chk04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk04.Location = New System.Drawing.Point(190, 27)
        Me.chk04.Name = "chk04"
        Me.chk04.Size = New System.Drawing.Size(105, 18)
        Me.chk04.TabIndex = 3
        Me.chk04.Text = "Jornada Productiva"
        Me.chk04.UseVisualStyleBackColor = True
        '
        'chk03
        '
        Me.chk03.AutoSize = True
        Me.chk03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk03.Location = New System.Drawing.Point(187, 68)
        Me.chk03.Name = "chk03"
        Me.chk03.Size = New System.Drawing.Size(118, 18)
        Me.chk03.TabIndex = 1
        Me.chk03.Text = "Centros de Trabajo"
        Me.chk03.UseVisualStyleBackColor = True
        '
        'chk02
        '
        Me.chk02.AutoSize = True
        Me.chk02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk02.Location = New System.Drawing.Point(664, 32)
        Me.chk02.Name = "chk02"
        Me.chk02.Size = New System.Drawing.Size(89, 18)
        Me.chk02.TabIndex = 0
        Me.chk02.Text = "Operaciones"
        Me.chk02.UseVisualStyleBackColor = True
        '
        'chk16
        '
        Me.chk16.AutoSize = True
        Me.chk16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk16.Location = New System.Drawing.Point(690, 338)
        Me.chk16.Name = "chk16"
        Me.chk16.Size = New System.Drawing.Size(232, 18)
        Me.chk16.TabIndex = 29
        Me.chk16.Text = "Asignación de Ciclos de Producción"
        Me.chk16.UseVisualStyleBackColor = True
        '
        'chk15
        '
        Me.chk15.AutoSize = True
        Me.chk15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk15.Location = New System.Drawing.Point(656, 91)
        Me.chk15.Name = "chk15"
        Me.chk15.Size = New System.Drawing.Size(113, 18)
        Me.chk15.TabIndex = 18
        Me.chk15.Text = "Costo Estandar"
        Me.chk15.UseVisualStyleBackColor = True
        '
        'chk14
        '
        Me.chk14.AutoSize = True
        Me.chk14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk14.Location = New System.Drawing.Point(3, 180)
        Me.chk14.Name = "chk14"
        Me.chk14.Size = New System.Drawing.Size(159, 18)
        Me.chk14.TabIndex = 19
        Me.chk14.Text = "Estructura de Producto"
        Me.chk14.UseVisualStyleBackColor = True
        '
        'chk13
        '
        Me.chk13.AutoSize = True
        Me.chk13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk13.Location = New System.Drawing.Point(184, 295)
        Me.chk13.Name = "chk13"
        Me.chk13.Size = New System.Drawing.Size(179, 18)
        Me.chk13.TabIndex = 10
        Me.chk13.Text = "Unidades de Embarque"
        Me.chk13.UseVisualStyleBackColor = True
        '
        'chk12
        '
        Me.chk12.AutoSize = True
        Me.chk12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk12.Location = New System.Drawing.Point(2, 147)
        Me.chk12.Name = "chk12"
        Me.chk12.Size = New System.Drawing.Size(92, 18)
        Me.chk12.TabIndex = 15
        Me.chk12.Text = "Lista de Precios"
        Me.chk12.UseVisualStyleBackColor = True
        '
        'chk11
        '
        Me.chk11.AutoSize = True
        Me.chk11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk11.Location = New System.Drawing.Point(1066, 33)
        Me.chk11.Name = "chk11"
        Me.chk11.Size = New System.Drawing.Size(119, 18)
        Me.chk11.TabIndex = 7
        Me.chk11.Text = "Días no Laborales"
        Me.chk11.UseVisualStyleBackColor = True
        '
        'chk10
        '
        Me.chk10.AutoSize = True
        Me.chk10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk10.Location = New System.Drawing.Point(667, 276)
        Me.chk10.Name = "chk10"
        Me.chk10.Size = New System.Drawing.Size(163, 18)
        Me.chk10.TabIndex = 5
        Me.chk10.Text = "Asignación de Actividades"
        Me.chk10.UseVisualStyleBackColor = True
        '
        'chk09
        '
        Me.chk09.AutoSize = True
        Me.chk09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk09.Location = New System.Drawing.Point(230, 324)
        Me.chk09.Name = "chk09"
        Me.chk09.Size = New System.Drawing.Size(73, 18)
        Me.chk09.TabIndex = 6
        Me.chk09.Text = "Actividades"
        Me.chk09.UseVisualStyleBackColor = True
        '
        'chk08
        '
        Me.chk08.AutoSize = True
        Me.chk08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk08.Location = New System.Drawing.Point(348, 416)
        Me.chk08.Name = "chk08"
        Me.chk08.Size = New System.Drawing.Size(68, 18)
        Me.chk08.TabIndex = 11
        Me.chk08.Text = "Operarios"
        Me.chk08.UseVisualStyleBackColor = True
        '
        'chk07
        '
        Me.chk07.AutoSize = True
        Me.chk07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk07.Location = New System.Drawing.Point(352, 159)
        Me.chk07.Name = "chk07"
        Me.chk07.Size = New System.Drawing.Size(144, 18)
        Me.chk07.TabIndex = 8
        Me.chk07.Text = "Factor de Conversión"
        Me.chk07.UseVisualStyleBackColor = True
        '
        'chk06
        '
        Me.chk06.AutoSize = True
        Me.chk06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk06.Location = New System.Drawing.Point(520, 180)
        Me.chk06.Name = "chk06"
        Me.chk06.Size = New System.Drawing.Size(174, 18)
        Me.chk06.TabIndex = 16
        Me.chk06.Text = "Materia Prima Sustituta"
        Me.chk06.UseVisualStyleBackColor = True
        '
        'chk01
        '
        Me.chk01.AutoSize = True
        Me.chk01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk01.Location = New System.Drawing.Point(345, 144)
        Me.chk01.Name = "chk01"
        Me.chk01.Size = New System.Drawing.Size(76, 18)
        Me.chk01.TabIndex = 4
        Me.chk01.Text = "Proceso"
        Me.chk01.UseVisualStyleBackColor = True
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip5.BackgroundImage = My.Resources.Resources.BarraM
        Me.ToolStrip5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAceptarObserv, Me.tsbCancelarObserv})
        Me.ToolStrip5.Location = New System.Drawing.Point(-6, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip5.Size = New System.Drawing.Size(1113, 46)
        Me.ToolStrip5.TabIndex = 20
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'tsbAceptarObserv
        '
        Me.tsbAceptarObserv.Image = My.Resources.Resources.si
        Me.tsbAceptarObserv.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.tsbAceptarObserv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAceptarObserv.Name = "tsbAceptarObserv"
        Me.tsbAceptarObserv.Size = New System.Drawing.Size(75, 40)
        Me.tsbAceptarObserv.Text = "Aceptar"
        Me.tsbAceptarObserv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCancelarObserv
        '
        Me.tsbCancelarObserv.Image = My.Resources.Resources.cross
        Me.tsbCancelarObserv.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.tsbCancelarObserv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelarObserv.Name = "tsbCancelarObserv"
        Me.tsbCancelarObserv.Size = New System.Drawing.Size(93, 40)
        Me.tsbCancelarObserv.Text = "Cancelar"
        Me.tsbCancelarObserv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbCancelarObserv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(1, -876)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 18)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "* Son necesarios los catalogos de clientes y productos"
        '
        'chk29
        '
        Me.chk29.AutoSize = True
        Me.chk29.Checked = True
        Me.chk29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk29.Location = New System.Drawing.Point(1128, -290)
        Me.chk29.Name = "chk29"
        Me.chk29.Size = New System.Drawing.Size(48, 18)
        Me.chk29.TabIndex = 24
        Me.chk29.Text = "config"
        Me.chk29.UseVisualStyleBackColor = True
        Me.chk29.Visible = False
        '
        'chk30
        '
        Me.chk30.AutoSize = True
        Me.chk30.Checked = True
        Me.chk30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk30.Location = New System.Drawing.Point(1250, -33)
        Me.chk30.Name = "chk30"
        Me.chk30.Size = New System.Drawing.Size(79, 18)
        Me.chk30.TabIndex = 27
        Me.chk30.Text = "conceptos"
        Me.chk30.UseVisualStyleBackColor = True
        Me.chk30.Visible = False
        '
        'FrmUti02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1283, 834)
        Me.Controls.Add(Me.pnlConfig)
        Me.Controls.Add(Me.pnlBuscaProd)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlMsg)
        Me.Name = "FrmUti02"
        Me.Text = "FrmUti02"
        Me.pnlMenu.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlMsg.ResumeLayout(False)
        Me.pnlMsg.PerformLayout()
        CType(Me.picMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBuscaProd.ResumeLayout(False)
        Me.pnlBuscaProd.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlConfig.ResumeLayout(False)
        Me.pnlConfig.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
