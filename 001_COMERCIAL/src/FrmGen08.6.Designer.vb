Partial Class FrmGen08
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label37.Location = New System.Drawing.Point(6, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(90, 19)
        Label37.TabIndex = 1
        Label37.Text = "Costos"
        ptbOpc5.BackColor = System.Drawing.Color.Transparent
        ptbOpc5.Image = My.Resources.Resources.ExpanderDown
        ptbOpc5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ptbOpc5.Location = New System.Drawing.Point(150, 1)
        ptbOpc5.Name = "ptbOpc5"
        ptbOpc5.Size = New System.Drawing.Size(24, 24)
        ptbOpc5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        ptbOpc5.TabIndex = 4
        ptbOpc5.TabStop = False
        grb06.Controls.Add(chkAnexo20)
        grb06.Controls.Add(Panel37)
        grb06.Location = New System.Drawing.Point(2, 470)
        grb06.Margin = New System.Windows.Forms.Padding(3)
        grb06.Name = "grb06"
        grb06.Size = New System.Drawing.Size(382, 45)
        grb06.TabIndex = 15
        grb06.TabStop = True
        chkAnexo20.AutoSize = True
        chkAnexo20.Location = New System.Drawing.Point(295, 30)
        chkAnexo20.Name = "chkAnexo20"
        chkAnexo20.Size = New System.Drawing.Size(75, 17)
        chkAnexo20.TabIndex = 75
        chkAnexo20.Text = "Anexo 20"
        chkAnexo20.UseVisualStyleBackColor = True
        Panel37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel37.BackColor = System.Drawing.Color.WhiteSmoke
        Panel37.BackgroundImage = My.Resources.Resources.degradado2
        Panel37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Panel37.Controls.Add(Label40)
        Panel37.Controls.Add(ptbOpc6)
        Panel37.Location = New System.Drawing.Point(0, 1)
        Panel37.Name = "Panel37"
        Panel37.Size = New System.Drawing.Size(376, 22)
        Panel37.TabIndex = 1
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.Transparent
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.RoyalBlue
        Label40.Location = New System.Drawing.Point(6, 3)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(111, 15)
        Label40.TabIndex = 4
        Label40.Text = "Validar anexo 20"
        ptbOpc6.BackColor = System.Drawing.Color.Transparent
        ptbOpc6.Image = My.Resources.Resources.ExpanderDown
        ptbOpc6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ptbOpc6.Location = New System.Drawing.Point(350, 1)
        ptbOpc6.Name = "ptbOpc6"
        ptbOpc6.Size = New System.Drawing.Size(24, 24)
        ptbOpc6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        ptbOpc6.TabIndex = 2
        ptbOpc6.TabStop = False
        grb07.Controls.Add(Label71)
        grb07.Controls.Add(Panel50)
        grb07.Controls.Add(txtPorcentaje)
        grb07.Controls.Add(Label72)
        grb07.Controls.Add(Label70)
        grb07.Controls.Add(Label68)
        grb07.Controls.Add(Panel48)
        grb07.Controls.Add(txtDiaExpira)
        grb07.Controls.Add(Label69)
        grb07.Controls.Add(Label52)
        grb07.Controls.Add(Label53)
        grb07.Controls.Add(Label54)
        grb07.Controls.Add(Label55)
        grb07.Controls.Add(Label56)
        grb07.Controls.Add(Label57)
        grb07.Controls.Add(Label58)
        grb07.Controls.Add(txtComidaJue)
        grb07.Controls.Add(txtComidaDom)
        grb07.Controls.Add(txtComidaMir)
        grb07.Controls.Add(txtComidaSab)
        grb07.Controls.Add(txtComidaMar)
        grb07.Controls.Add(txtComidaVir)
        grb07.Controls.Add(txtComidaLun)
        grb07.Controls.Add(Label59)
        grb07.Controls.Add(Label51)
        grb07.Controls.Add(Label50)
        grb07.Controls.Add(Label49)
        grb07.Controls.Add(Label48)
        grb07.Controls.Add(Label47)
        grb07.Controls.Add(Label46)
        grb07.Controls.Add(Label45)
        grb07.Controls.Add(txtJornadaJue)
        grb07.Controls.Add(txtJornadaDom)
        grb07.Controls.Add(txtJornadaMir)
        grb07.Controls.Add(txtJornadaSab)
        grb07.Controls.Add(txtJornadaMar)
        grb07.Controls.Add(txtJornadaVir)
        grb07.Controls.Add(txtJornadaLun)
        grb07.Controls.Add(Label44)
        grb07.Controls.Add(Label43)
        grb07.Controls.Add(Panel39)
        grb07.Controls.Add(TxtUltFolCupones)
        grb07.Controls.Add(Label42)
        grb07.Controls.Add(Panel40)
        grb07.Controls.Add(TxtFolCupones)
        grb07.Controls.Add(Label41)
        grb07.Controls.Add(Panel38)
        grb07.Location = New System.Drawing.Point(2, 400)
        grb07.Margin = New System.Windows.Forms.Padding(3)
        grb07.Name = "grb07"
        grb07.Size = New System.Drawing.Size(382, 405)
        grb07.TabIndex = 13
        grb07.TabStop = True
        grb07.Visible = False
        Label71.AutoSize = True
        Label71.BackColor = System.Drawing.Color.Transparent
        Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.ForeColor = System.Drawing.Color.RoyalBlue
        Label71.Location = New System.Drawing.Point(3, 66)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(129, 15)
        Label71.TabIndex = 54
        Label71.Text = "Incremento en muestras"
        Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel50.Location = New System.Drawing.Point(142, 84)
        Panel50.Name = "Panel50"
        Panel50.Size = New System.Drawing.Size(124, 1)
        Panel50.TabIndex = 72
        txtPorcentaje.BackColor = System.Drawing.SystemColors.Control
        txtPorcentaje.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtPorcentaje.Location = New System.Drawing.Point(142, 70)
        txtPorcentaje.Name = "txtPorcentaje"
        txtPorcentaje.Size = New System.Drawing.Size(124, 13)
        txtPorcentaje.TabIndex = 57
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(18, 72)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(54, 13)
        Label72.TabIndex = 56
        Label72.Text = "Porcentaje"
        Label70.ForeColor = System.Drawing.Color.Red
        Label70.Location = New System.Drawing.Point(256, 37)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(124, 13)
        Label70.TabIndex = 53
        Label70.Text = "99 ->> No aplica días de expiración"
        Label68.AutoSize = True
        Label68.BackColor = System.Drawing.Color.Transparent
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.RoyalBlue
        Label68.Location = New System.Drawing.Point(4, 39)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(295, 15)
        Label68.TabIndex = 39
        Label68.Text = "Total de días para la expiración de cupnes"
        Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel48.Location = New System.Drawing.Point(258, 57)
        Panel48.Name = "Panel48"
        Panel48.Size = New System.Drawing.Size(122, 1)
        Panel48.TabIndex = 52
        txtDiaExpira.BackColor = System.Drawing.SystemColors.Control
        txtDiaExpira.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtDiaExpira.Location = New System.Drawing.Point(258, 43)
        txtDiaExpira.Name = "txtDiaExpira"
        txtDiaExpira.Size = New System.Drawing.Size(122, 13)
        txtDiaExpira.TabIndex = 51
        Label69.AutoSize = True
        Label69.Location = New System.Drawing.Point(295, 69)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(30, 13)
        Label69.TabIndex = 38
        Label69.Text = "Dias:"
        Label52.Location = New System.Drawing.Point(277, 364)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(103, 14)
        Label52.TabIndex = 50
        Label52.Text = "Domingo"
        Label53.Location = New System.Drawing.Point(189, 364)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(81, 14)
        Label53.TabIndex = 49
        Label53.Text = "Sábado"
        Label54.Location = New System.Drawing.Point(101, 364)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(81, 14)
        Label54.TabIndex = 48
        Label54.Text = "Viernes"
        Label55.Location = New System.Drawing.Point(13, 364)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(81, 14)
        Label55.TabIndex = 47
        Label55.Text = "Jueves"
        Label56.Location = New System.Drawing.Point(277, 331)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(103, 14)
        Label56.TabIndex = 46
        Label56.Text = "Miécoles"
        Label57.Location = New System.Drawing.Point(189, 331)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(81, 14)
        Label57.TabIndex = 45
        Label57.Text = "Martes"
        Label58.Location = New System.Drawing.Point(101, 331)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(81, 14)
        Label58.TabIndex = 44
        Label58.Text = "Lunes"
        txtComidaJue.Location = New System.Drawing.Point(13, 380)
        txtComidaJue.Name = "txtComidaJue"
        txtComidaJue.Size = New System.Drawing.Size(87, 20)
        txtComidaJue.TabIndex = 43
        txtComidaJue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaDom.Location = New System.Drawing.Point(277, 347)
        txtComidaDom.Name = "txtComidaDom"
        txtComidaDom.Size = New System.Drawing.Size(103, 20)
        txtComidaDom.TabIndex = 42
        txtComidaDom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaMir.Location = New System.Drawing.Point(277, 313)
        txtComidaMir.Name = "txtComidaMir"
        txtComidaMir.Size = New System.Drawing.Size(103, 20)
        txtComidaMir.TabIndex = 40
        txtComidaMir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaSab.Location = New System.Drawing.Point(189, 347)
        txtComidaSab.Name = "txtComidaSab"
        txtComidaSab.Size = New System.Drawing.Size(87, 20)
        txtComidaSab.TabIndex = 41
        txtComidaSab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaMar.Location = New System.Drawing.Point(92, 230)
        txtComidaMar.Name = "txtComidaMar"
        txtComidaMar.Size = New System.Drawing.Size(87, 20)
        txtComidaMar.TabIndex = 116
        txtComidaMar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaVir.Location = New System.Drawing.Point(2, 264)
        txtComidaVir.Name = "txtComidaVir"
        txtComidaVir.Size = New System.Drawing.Size(87, 20)
        txtComidaVir.TabIndex = 119
        txtComidaVir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtComidaLun.Location = New System.Drawing.Point(2, 230)
        txtComidaLun.Name = "txtComidaLun"
        txtComidaLun.Size = New System.Drawing.Size(87, 20)
        txtComidaLun.TabIndex = 115
        txtComidaLun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label59.AutoSize = True
        Label59.BackColor = System.Drawing.Color.Transparent
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.RoyalBlue
        Label59.Location = New System.Drawing.Point(3, 200)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(211, 15)
        Label59.TabIndex = 123
        Label59.Text = "Minutos de Comida por semana"
        Label51.Location = New System.Drawing.Point(184, 163)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(49, 14)
        Label51.TabIndex = 122
        Label51.Text = "Domingo"
        Label50.Location = New System.Drawing.Point(92, 163)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(47, 14)
        Label50.TabIndex = 121
        Label50.Text = "Sábado"
        Label49.Location = New System.Drawing.Point(0, 163)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(47, 14)
        Label49.TabIndex = 120
        Label49.Text = "Viernes"
        Label48.Location = New System.Drawing.Point(274, 129)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(49, 14)
        Label48.TabIndex = 119
        Label48.Text = "Jueves"
        Label47.Location = New System.Drawing.Point(182, 129)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(72, 14)
        Label47.TabIndex = 118
        Label47.Text = "Miécoles"
        Label46.Location = New System.Drawing.Point(92, 129)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(47, 14)
        Label46.TabIndex = 117
        Label46.Text = "Martes"
        Label45.Location = New System.Drawing.Point(1, 129)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(47, 14)
        Label45.TabIndex = 116
        Label45.Text = "Lunes"
        txtJornadaJue.Location = New System.Drawing.Point(274, 143)
        txtJornadaJue.Name = "txtJornadaJue"
        txtJornadaJue.Size = New System.Drawing.Size(87, 20)
        txtJornadaJue.TabIndex = 111
        txtJornadaJue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaDom.Location = New System.Drawing.Point(182, 177)
        txtJornadaDom.Name = "txtJornadaDom"
        txtJornadaDom.Size = New System.Drawing.Size(87, 20)
        txtJornadaDom.TabIndex = 114
        txtJornadaDom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaMir.Location = New System.Drawing.Point(182, 143)
        txtJornadaMir.Name = "txtJornadaMir"
        txtJornadaMir.Size = New System.Drawing.Size(87, 20)
        txtJornadaMir.TabIndex = 110
        txtJornadaMir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaSab.Location = New System.Drawing.Point(92, 177)
        txtJornadaSab.Name = "txtJornadaSab"
        txtJornadaSab.Size = New System.Drawing.Size(87, 20)
        txtJornadaSab.TabIndex = 113
        txtJornadaSab.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaMar.Location = New System.Drawing.Point(92, 143)
        txtJornadaMar.Name = "txtJornadaMar"
        txtJornadaMar.Size = New System.Drawing.Size(87, 20)
        txtJornadaMar.TabIndex = 109
        txtJornadaMar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaVir.Location = New System.Drawing.Point(2, 177)
        txtJornadaVir.Name = "txtJornadaVir"
        txtJornadaVir.Size = New System.Drawing.Size(87, 20)
        txtJornadaVir.TabIndex = 112
        txtJornadaVir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtJornadaLun.Location = New System.Drawing.Point(2, 143)
        txtJornadaLun.Name = "txtJornadaLun"
        txtJornadaLun.Size = New System.Drawing.Size(87, 20)
        txtJornadaLun.TabIndex = 108
        txtJornadaLun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label44.AutoSize = True
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.RoyalBlue
        Label44.Location = New System.Drawing.Point(3, 113)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(247, 15)
        Label44.TabIndex = 86
        Label44.Text = "Minutos Jornada Laboral por semana"
        Label43.AutoSize = True
        Label43.BackColor = System.Drawing.Color.Transparent
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.RoyalBlue
        Label43.Location = New System.Drawing.Point(1, 26)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(140, 15)
        Label43.TabIndex = 85
        Label43.Text = "Foliador de Cupones"
        Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel39.Location = New System.Drawing.Point(254, 59)
        Panel39.Name = "Panel39"
        Panel39.Size = New System.Drawing.Size(90, 1)
        Panel39.TabIndex = 84
        TxtUltFolCupones.BackColor = System.Drawing.SystemColors.Control
        TxtUltFolCupones.BorderStyle = System.Windows.Forms.BorderStyle.None
        TxtUltFolCupones.Enabled = False
        TxtUltFolCupones.Location = New System.Drawing.Point(254, 45)
        TxtUltFolCupones.Name = "TxtUltFolCupones"
        TxtUltFolCupones.Size = New System.Drawing.Size(90, 13)
        TxtUltFolCupones.TabIndex = 83
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(188, 47)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(61, 13)
        Label42.TabIndex = 82
        Label42.Text = "Ultimo folio:"
        Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel40.Location = New System.Drawing.Point(58, 59)
        Panel40.Name = "Panel40"
        Panel40.Size = New System.Drawing.Size(90, 1)
        Panel40.TabIndex = 81
        TxtFolCupones.BackColor = System.Drawing.SystemColors.Control
        TxtFolCupones.BorderStyle = System.Windows.Forms.BorderStyle.None
        TxtFolCupones.Location = New System.Drawing.Point(58, 45)
        TxtFolCupones.Name = "TxtFolCupones"
        TxtFolCupones.Size = New System.Drawing.Size(90, 13)
        TxtFolCupones.TabIndex = 80
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(4, 47)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(53, 13)
        Label41.TabIndex = 2
        Label41.Text = "Iniciar en:"
        Panel38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel38.BackColor = System.Drawing.Color.WhiteSmoke
        Panel38.BackgroundImage = My.Resources.Resources.degradado2
        Panel38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Panel38.Controls.Add(Label19)
        Panel38.Controls.Add(ptbOpc7)
        Panel38.Location = New System.Drawing.Point(-2, 0)
        Panel38.Name = "Panel38"
        Panel38.Size = New System.Drawing.Size(367, 22)
        Panel38.TabIndex = 1
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.RoyalBlue
        Label19.Location = New System.Drawing.Point(6, 3)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(63, 15)
        Label19.TabIndex = 4
        Label19.Text = "Destajos"
        ptbOpc7.BackColor = System.Drawing.Color.Transparent
        ptbOpc7.Image = My.Resources.Resources.ExpanderDown
        ptbOpc7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ptbOpc7.Location = New System.Drawing.Point(343, 1)
        ptbOpc7.Name = "ptbOpc7"
        ptbOpc7.Size = New System.Drawing.Size(24, 24)
        ptbOpc7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        ptbOpc7.TabIndex = 2
        ptbOpc7.TabStop = False
        GroupBox3.Controls.Add(dgvUsuarios)
        GroupBox3.Controls.Add(Panel53)
        GroupBox3.Location = New System.Drawing.Point(3, 1097)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        GroupBox3.Size = New System.Drawing.Size(368, 148)
        GroupBox3.TabIndex = 6
        GroupBox3.TabStop = False
        dgvUsuarios.AllowUserToAddRows = False
        dgvUsuarios.AllowUserToDeleteRows = False
        dgvUsuarios.AllowUserToResizeColumns = False
        dgvUsuarios.AllowUserToResizeRows = False
        dgvUsuarios.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        dgvUsuarios.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle117.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle117.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle117.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle117.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle117.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dgvUsuarios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle117
        dgvUsuarios.ColumnHeadersHeight = 29
        dgvUsuarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgvUsuarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn50, DataGridViewImageColumn4, DataGridViewTextBoxColumn53, iduser})
        DataGridViewCellStyle118.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle118.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle118.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle118.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle118.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle118.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dgvUsuarios.DefaultCellStyle = DataGridViewCellStyle118
        dgvUsuarios.Location = New System.Drawing.Point(3, 30)
        dgvUsuarios.Margin = New System.Windows.Forms.Padding(2)
        dgvUsuarios.Name = "dgvUsuarios"
        dgvUsuarios.RowHeadersVisible = False
        dgvUsuarios.RowHeadersWidth = 4
        dgvUsuarios.Size = New System.Drawing.Size(354, 114)
        dgvUsuarios.TabIndex = 63
        DataGridViewTextBoxColumn50.HeaderText = "Usuario"
        DataGridViewTextBoxColumn50.MinimumWidth = 6
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        DataGridViewTextBoxColumn50.ReadOnly = True
        DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn50.Width = 310
        DataGridViewImageColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewImageColumn4.HeaderText = "Selec."
        DataGridViewImageColumn4.MinimumWidth = 8
        DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        DataGridViewImageColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewImageColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DataGridViewTextBoxColumn53.HeaderText = "Select"
        DataGridViewTextBoxColumn53.MinimumWidth = 8
        DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        DataGridViewTextBoxColumn53.Visible = False
        DataGridViewTextBoxColumn53.Width = 150
        iduser.HeaderText = "cIdUser"
        iduser.MinimumWidth = 8
        iduser.Name = "iduser"
        iduser.Visible = False
        iduser.Width = 150
        Panel53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel53.BackColor = System.Drawing.Color.WhiteSmoke
        Panel53.BackgroundImage = My.Resources.Resources.degradado2
        Panel53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Panel53.Controls.Add(Label76)
        Panel53.Controls.Add(PictureBox1)
        Panel53.Location = New System.Drawing.Point(-2, 0)
        Panel53.Name = "Panel53"
        Panel53.Size = New System.Drawing.Size(369, 22)
        Panel53.TabIndex = 1
        Label76.AutoSize = True
        Label76.BackColor = System.Drawing.Color.Transparent
        Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.ForeColor = System.Drawing.Color.RoyalBlue
        Label76.Location = New System.Drawing.Point(6, 3)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(208, 15)
        Label76.TabIndex = 4
        Label76.Text = "Ventana de visualizador gráfico"
        PictureBox1.BackColor = System.Drawing.Color.Transparent
        PictureBox1.Image = My.Resources.Resources.ExpanderDown
        PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PictureBox1.Location = New System.Drawing.Point(343, 1)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(24, 24)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        PictureBox1.TabIndex = 2
        PictureBox1.TabStop = False
        Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel29.Controls.Add(chkPedido)
        Panel29.Controls.Add(Label31)
        Panel29.Controls.Add(Label33)
        Panel29.Controls.Add(chkEstrucMismoProd)
        Panel29.Location = New System.Drawing.Point(7, 9)
        Panel29.Name = "Panel29"
        Panel29.Size = New System.Drawing.Size(389, 60)
        Panel29.TabIndex = 3
        chkPedido.AutoSize = True
        chkPedido.Location = New System.Drawing.Point(203, 36)
        chkPedido.Name = "chkPedido"
        chkPedido.Size = New System.Drawing.Size(15, 14)
        chkPedido.TabIndex = 3
        chkPedido.UseVisualStyleBackColor = True
        Label31.AutoSize = True
        Label31.BackColor = System.Drawing.Color.Transparent
        Label31.Location = New System.Drawing.Point(2, 36)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(74, 13)
        Label31.TabIndex = 2
        Label31.Text = "Utilizar Pedido"
        Label33.AutoSize = True
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Location = New System.Drawing.Point(2, 8)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(164, 13)
        Label33.TabIndex = 0
        Label33.Text = "Estructura con mismos Productos"
        chkEstrucMismoProd.AutoSize = True
        chkEstrucMismoProd.Location = New System.Drawing.Point(203, 8)
        chkEstrucMismoProd.Name = "chkEstrucMismoProd"
        chkEstrucMismoProd.Size = New System.Drawing.Size(15, 14)
        chkEstrucMismoProd.TabIndex = 1
        chkEstrucMismoProd.UseVisualStyleBackColor = True
        TabControl1.Controls.Add(tbpFuncionalidad)
        TabControl1.Controls.Add(tbpVentas)
        TabControl1.Controls.Add(tbpPlaneacion)
        TabControl1.Controls.Add(tbpIngenieria)
        TabControl1.Controls.Add(tbpAlmacenes)
        TabControl1.Controls.Add(tbpTesoreria)
        TabControl1.Controls.Add(tbpGenerales)
        TabControl1.Controls.Add(tbpPermisoa)
        TabControl1.Location = New System.Drawing.Point(4, 104)
        TabControl1.Multiline = True
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New System.Drawing.Size(412, 431)
        TabControl1.TabIndex = 1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 535)
        Me.Controls.Add(Label20)
        Me.Controls.Add(TabControl1)
        Me.Controls.Add(pnlMsg)
        Me.Controls.Add(pnlMenu)
        Me.Name = "FrmGen08"
        Me.Text = "Configuración general"
        pnlMsg.ResumeLayout(False)
        pnlMsg.PerformLayout()
        CType(picMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        pnlMenu.ResumeLayout(False)
        pnlMenu.PerformLayout()
        tstMenu.ResumeLayout(False)
        tstMenu.PerformLayout()
        cmseliminar.ResumeLayout(False)
        tbpPermisoa.ResumeLayout(False)
        FlowLayoutPanel1.ResumeLayout(False)
        grb08.ResumeLayout(False)
        CType(dgvPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Panel45.ResumeLayout(False)
        Panel45.PerformLayout()
        CType(ptbOpc8, System.ComponentModel.ISupportInitialize).EndInit()
        grb09.ResumeLayout(False)
        CType(dgvEntregas, System.ComponentModel.ISupportInitialize).EndInit()
        Panel46.ResumeLayout(False)
        Panel46.PerformLayout()
        CType(ptbOpc9, System.ComponentModel.ISupportInitialize).EndInit()
        grb10.ResumeLayout(False)
        CType(dgvConsumos, System.ComponentModel.ISupportInitialize).EndInit()
        Panel49.ResumeLayout(False)
        Panel49.PerformLayout()
        CType(ptbOpc10, System.ComponentModel.ISupportInitialize).EndInit()
        grb11.ResumeLayout(False)
        CType(dgvDevoluciones, System.ComponentModel.ISupportInitialize).EndInit()
        Panel47.ResumeLayout(False)
        Panel47.PerformLayout()
        CType(ptbOpc11, System.ComponentModel.ISupportInitialize).EndInit()
        grb12.ResumeLayout(False)
        grb12.PerformLayout()
        Panel64.ResumeLayout(False)
        Panel64.PerformLayout()
        Panel67.ResumeLayout(False)
        Panel67.PerformLayout()
        Panel61.ResumeLayout(False)
        Panel61.PerformLayout()
        Panel60.ResumeLayout(False)
        Panel60.PerformLayout()
        Panel59.ResumeLayout(False)
        Panel59.PerformLayout()
        CType(ptbOpc12, System.ComponentModel.ISupportInitialize).EndInit()
        Panel44.ResumeLayout(False)
        Panel44.PerformLayout()
        Panel43.ResumeLayout(False)
        Panel43.PerformLayout()
        tbpGenerales.ResumeLayout(False)
        Panel11.ResumeLayout(False)
        Panel11.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        Panel19.ResumeLayout(False)
        Panel19.PerformLayout()
        CType(dgvCatGDNLaborales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dgvCatGenerales, System.ComponentModel.ISupportInitialize).EndInit()
        tbpTesoreria.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        CType(dgvCatTesoreria, System.ComponentModel.ISupportInitialize).EndInit()
        tbpAlmacenes.ResumeLayout(False)
        tbpAlmacenes.PerformLayout()
        Panel36.ResumeLayout(False)
        Panel36.PerformLayout()
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        Panel12.ResumeLayout(False)
        Panel12.PerformLayout()
        CType(dgvCatAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dgvCatAConcep, System.ComponentModel.ISupportInitialize).EndInit()
        tbpIngenieria.ResumeLayout(False)
        Panel28.ResumeLayout(False)
        Panel28.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        Panel18.ResumeLayout(False)
        Panel18.PerformLayout()
        CType(nuddecimales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dgvCatIngenieria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dgvCatIMoldes, System.ComponentModel.ISupportInitialize).EndInit()
        tbpPlaneacion.ResumeLayout(False)
        Panel10.ResumeLayout(False)
        Panel10.PerformLayout()
        Panel23.ResumeLayout(False)
        Panel23.PerformLayout()
        Panel20.ResumeLayout(False)
        Panel20.PerformLayout()
        Panel17.ResumeLayout(False)
        Panel17.PerformLayout()
        CType(dgvCatPlaneacion, System.ComponentModel.ISupportInitialize).EndInit()
        Panel24.ResumeLayout(False)
        Panel24.PerformLayout()
        tbpVentas.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        Panel35.ResumeLayout(False)
        Panel35.PerformLayout()
        Panel14.ResumeLayout(False)
        Panel14.PerformLayout()
        Panel15.ResumeLayout(False)
        Panel15.PerformLayout()
        CType(dgvCatVCierreP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dgvCatVentas, System.ComponentModel.ISupportInitialize).EndInit()
        tbpFuncionalidad.ResumeLayout(False)
        stackPanel1.ResumeLayout(False)
        grb01.ResumeLayout(False)
        grb01.PerformLayout()
        Panel30.ResumeLayout(False)
        Panel30.PerformLayout()
        CType(ptbOpc1, System.ComponentModel.ISupportInitialize).EndInit()
        grb02.ResumeLayout(False)
        grb02.PerformLayout()
        Panel31.ResumeLayout(False)
        Panel31.PerformLayout()
        CType(ptbOpc2, System.ComponentModel.ISupportInitialize).EndInit()
        grb03.ResumeLayout(False)
        grb03.PerformLayout()
        pnlSeries.ResumeLayout(False)
        pnlSeries.PerformLayout()
        Panel27.ResumeLayout(False)
        Panel27.PerformLayout()
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        GroupBox2.ResumeLayout(False)
        CType(dgvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        Panel32.ResumeLayout(False)
        Panel32.PerformLayout()
        CType(ptbOpc3, System.ComponentModel.ISupportInitialize).EndInit()
        grb04.ResumeLayout(False)
        Panel33.ResumeLayout(False)
        Panel33.PerformLayout()
        CType(ptbOpc4, System.ComponentModel.ISupportInitialize).EndInit()
        grb05.ResumeLayout(False)
        grb05.PerformLayout()
        CType(dgvValorClasif, System.ComponentModel.ISupportInitialize).EndInit()
        Panel34.ResumeLayout(False)
        Panel34.PerformLayout()
        CType(ptbOpc5, System.ComponentModel.ISupportInitialize).EndInit()
        grb06.ResumeLayout(False)
        grb06.PerformLayout()
        Panel37.ResumeLayout(False)
        Panel37.PerformLayout()
        CType(ptbOpc6, System.ComponentModel.ISupportInitialize).EndInit()
        grb07.ResumeLayout(False)
        grb07.PerformLayout()
        Panel38.ResumeLayout(False)
        Panel38.PerformLayout()
        CType(ptbOpc7, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        CType(dgvUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Panel53.ResumeLayout(False)
        Panel53.PerformLayout()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Panel29.ResumeLayout(False)
        Panel29.PerformLayout()
        TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
