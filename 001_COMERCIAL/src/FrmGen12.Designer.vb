<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGen12
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGen12))
        Me.Version = New System.Windows.Forms.Label()
        Me.Derechos = New System.Windows.Forms.Label()
        Me.Proteccion = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.Accesos = New System.Windows.Forms.Label()
        Me.Serie = New System.Windows.Forms.Label()
        Me.Clave = New System.Windows.Forms.Label()
        Me.lblGuid = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Black
        Me.Version.Location = New System.Drawing.Point(151, 150)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(48, 14)
        Me.Version.TabIndex = 1
        Me.Version.Text = "Versión"
        '
        'Derechos
        '
        Me.Derechos.AutoSize = True
        Me.Derechos.ForeColor = System.Drawing.Color.Black
        Me.Derechos.Location = New System.Drawing.Point(10, 185)
        Me.Derechos.Name = "Derechos"
        Me.Derechos.Size = New System.Drawing.Size(188, 13)
        Me.Derechos.TabIndex = 2
        Me.Derechos.Text = "Copyright© (2015) LORLEREL i® COMERCIAL"
        '
        'Proteccion
        '
        Me.Proteccion.BackColor = System.Drawing.Color.Transparent
        Me.Proteccion.ForeColor = System.Drawing.Color.Black
        Me.Proteccion.Location = New System.Drawing.Point(295, 40)
        Me.Proteccion.Name = "Proteccion"
        Me.Proteccion.Size = New System.Drawing.Size(195, 34)
        Me.Proteccion.TabIndex = 0
        Me.Proteccion.Text = resources.GetString("Proteccion.Text")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(140, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 1)
        Me.Panel1.TabIndex = 0
        '
        'Aceptar
        '
        Me.Aceptar.Location = New System.Drawing.Point(316, 243)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.Size = New System.Drawing.Size(75, 22)
        Me.Aceptar.TabIndex = 0
        Me.Aceptar.Text = "Aceptar"
        Me.Aceptar.UseVisualStyleBackColor = True
        '
        'Accesos
        '
        Me.Accesos.AutoSize = True
        Me.Accesos.BackColor = System.Drawing.Color.Transparent
        Me.Accesos.ForeColor = System.Drawing.Color.Black
        Me.Accesos.Location = New System.Drawing.Point(17, 106)
        Me.Accesos.Name = "Accesos"
        Me.Accesos.Size = New System.Drawing.Size(127, 13)
        Me.Accesos.TabIndex = 0
        Me.Accesos.Text = "Usuarios - Estaciones"
        '
        'Serie
        '
        Me.Serie.AutoSize = True
        Me.Serie.BackColor = System.Drawing.Color.Transparent
        Me.Serie.ForeColor = System.Drawing.Color.Black
        Me.Serie.Location = New System.Drawing.Point(146, 82)
        Me.Serie.Name = "Serie"
        Me.Serie.Size = New System.Drawing.Size(92, 13)
        Me.Serie.TabIndex = 2
        Me.Serie.Text = "Número de Serie:"
        '
        'Clave
        '
        Me.Clave.AutoSize = True
        Me.Clave.BackColor = System.Drawing.Color.Transparent
        Me.Clave.ForeColor = System.Drawing.Color.Black
        Me.Clave.Location = New System.Drawing.Point(122, 57)
        Me.Clave.Name = "Clave"
        Me.Clave.Size = New System.Drawing.Size(116, 13)
        Me.Clave.TabIndex = 1
        Me.Clave.Text = "Clave de Activación"
        '
        'lblGuid
        '
        Me.lblGuid.AutoSize = True
        Me.lblGuid.BackColor = System.Drawing.Color.Transparent
        Me.lblGuid.ForeColor = System.Drawing.Color.Black
        Me.lblGuid.Location = New System.Drawing.Point(138, 108)
        Me.lblGuid.Name = "lblGuid"
        Me.lblGuid.Size = New System.Drawing.Size(47, 13)
        Me.lblGuid.TabIndex = 8
        Me.lblGuid.Text = "GuidL"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Black
        Me.lblVersion.Location = New System.Drawing.Point(152, 178)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(222, 14)
        Me.lblVersion.TabIndex = 3
        Me.lblVersion.Text = "Ver"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(188, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 12)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "V Programador 08 Febrero 2015 Rev 4.1.04"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bannerIng
        Me.PictureBox2.Location = New System.Drawing.Point(47, 199)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(425, 113)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 88
        Me.PictureBox2.TabStop = False
        '
        'FrmGen12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.tapizProd
        Me.ClientSize = New System.Drawing.Size(535, 275)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblGuid)
        Me.Controls.Add(Me.Clave)
        Me.Controls.Add(Me.Serie)
        Me.Controls.Add(Me.Accesos)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Proteccion)
        Me.Controls.Add(Me.Derechos)
        Me.Controls.Add(Me.Version)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.MaximizeBox = True
        Me.MinimizeBox = False
        Me.Name = "FrmGen12"
        Me.Text = "FrmGen12"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Version As Label
    Friend WithEvents Derechos As Label
    Friend WithEvents Proteccion As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Aceptar As Button
    Friend WithEvents Accesos As Label
    Friend WithEvents Serie As Label
    Friend WithEvents Clave As Label
    Friend WithEvents lblGuid As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
End Class
