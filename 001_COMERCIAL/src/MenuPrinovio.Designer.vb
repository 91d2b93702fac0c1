<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuPrinovio
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlsMenu = New System.Windows.Forms.ToolStrip()
        Me.tstModificar = New System.Windows.Forms.ToolStripButton()
        Me.tstGuardar = New System.Windows.Forms.ToolStripButton()
        Me.dgv_aux = New System.Windows.Forms.DataGridView()
        Me.dgv_dispo = New System.Windows.Forms.DataGridView()
        Me.dgv_dispo_imagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dgv_dispo_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_dispo_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_usados = New System.Windows.Forms.DataGridView()
        Me.dgv_usados_imagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dgv_usados_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_usados_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pbagr = New System.Windows.Forms.PictureBox()
        Me.pbelim = New System.Windows.Forms.PictureBox()
        Me.picMensajes = New System.Windows.Forms.PictureBox()
        Me.lblMensajes = New System.Windows.Forms.Label()
        Me.tlsMenu.SuspendLayout()
        CType(Me.dgv_aux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_dispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_usados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbagr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbelim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlsMenu
        '
        Me.tlsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstModificar, Me.tstGuardar})
        Me.tlsMenu.Name = "tlsMenu"
        '
        'tstModificar
        '
        Me.tstModificar.Image = Global.COMERCIAL.My.Resources.Resources.modif_datos
        Me.tstModificar.Name = "tstModificar"
        Me.tstModificar.Text = "Modificar"
        '
        'tstGuardar
        '
        Me.tstGuardar.Image = Global.COMERCIAL.My.Resources.Resources.guardar1
        Me.tstGuardar.Name = "tstGuardar"
        Me.tstGuardar.Text = "Guardar"
        '
        'dgv_aux
        '
        Me.dgv_aux.AllowUserToAddRows = False
        Me.dgv_aux.Name = "dgv_aux"
        Me.dgv_aux.Visible = False
        '
        'dgv_dispo
        '
        Me.dgv_dispo.AllowUserToAddRows = False
        Me.dgv_dispo.AllowUserToDeleteRows = False
        Me.dgv_dispo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_dispo_imagen, Me.dgv_dispo_nombre, Me.dgv_dispo_id})
        Me.dgv_dispo.Location = New System.Drawing.Point(12, 30)
        Me.dgv_dispo.MultiSelect = False
        Me.dgv_dispo.Name = "dgv_dispo"
        Me.dgv_dispo.ReadOnly = True
        Me.dgv_dispo.RowHeadersVisible = False
        Me.dgv_dispo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_dispo.Size = New System.Drawing.Size(250, 300)
        '
        'dgv_dispo_imagen
        '
        Me.dgv_dispo_imagen.HeaderText = ""
        Me.dgv_dispo_imagen.Name = "dgv_dispo_imagen"
        Me.dgv_dispo_imagen.Width = 30
        '
        'dgv_dispo_nombre
        '
        Me.dgv_dispo_nombre.HeaderText = "Disponibles"
        Me.dgv_dispo_nombre.Name = "dgv_dispo_nombre"
        Me.dgv_dispo_nombre.Width = 215
        '
        'dgv_dispo_id
        '
        Me.dgv_dispo_id.Name = "dgv_dispo_id"
        Me.dgv_dispo_id.Visible = False
        '
        'dgv_usados
        '
        Me.dgv_usados.AllowUserToAddRows = False
        Me.dgv_usados.AllowUserToDeleteRows = False
        Me.dgv_usados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_usados_imagen, Me.dgv_usados_nombre, Me.dgv_usados_id})
        Me.dgv_usados.Location = New System.Drawing.Point(322, 30)
        Me.dgv_usados.MultiSelect = False
        Me.dgv_usados.Name = "dgv_usados"
        Me.dgv_usados.ReadOnly = True
        Me.dgv_usados.RowHeadersVisible = False
        Me.dgv_usados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_usados.Size = New System.Drawing.Size(250, 300)
        '
        'dgv_usados_imagen
        '
        Me.dgv_usados_imagen.HeaderText = ""
        Me.dgv_usados_imagen.Name = "dgv_usados_imagen"
        Me.dgv_usados_imagen.Width = 30
        '
        'dgv_usados_nombre
        '
        Me.dgv_usados_nombre.HeaderText = "Accesos directos"
        Me.dgv_usados_nombre.Name = "dgv_usados_nombre"
        Me.dgv_usados_nombre.Width = 215
        '
        'dgv_usados_id
        '
        Me.dgv_usados_id.Name = "dgv_usados_id"
        Me.dgv_usados_id.Visible = False
        '
        'pbagr
        '
        Me.pbagr.Image = Global.COMERCIAL.My.Resources.Resources.agregar
        Me.pbagr.Location = New System.Drawing.Point(275, 140)
        Me.pbagr.Name = "pbagr"
        Me.pbagr.Size = New System.Drawing.Size(32, 32)
        '
        'pbelim
        '
        Me.pbelim.Image = Global.COMERCIAL.My.Resources.Resources.eliminar2
        Me.pbelim.Location = New System.Drawing.Point(275, 190)
        Me.pbelim.Name = "pbelim"
        Me.pbelim.Size = New System.Drawing.Size(32, 32)
        '
        'picMensajes
        '
        Me.picMensajes.Location = New System.Drawing.Point(12, 340)
        Me.picMensajes.Name = "picMensajes"
        Me.picMensajes.Size = New System.Drawing.Size(16, 16)
        '
        'lblMensajes
        '
        Me.lblMensajes.AutoSize = True
        Me.lblMensajes.Location = New System.Drawing.Point(34, 341)
        Me.lblMensajes.Name = "lblMensajes"
        '
        'MenuPrinovio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 366)
        Me.Controls.Add(Me.lblMensajes)
        Me.Controls.Add(Me.picMensajes)
        Me.Controls.Add(Me.pbelim)
        Me.Controls.Add(Me.pbagr)
        Me.Controls.Add(Me.dgv_usados)
        Me.Controls.Add(Me.dgv_dispo)
        Me.Controls.Add(Me.dgv_aux)
        Me.Controls.Add(Me.tlsMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MenuPrinovio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accesos Directos"
        Me.tlsMenu.ResumeLayout(False)
        Me.tlsMenu.PerformLayout()
        CType(Me.dgv_aux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_dispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_usados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbagr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbelim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlsMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents tstModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgv_aux As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_dispo As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_dispo_imagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents dgv_dispo_nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_dispo_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_usados As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_usados_imagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents dgv_usados_nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_usados_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pbagr As System.Windows.Forms.PictureBox
    Friend WithEvents pbelim As System.Windows.Forms.PictureBox
    Friend WithEvents picMensajes As System.Windows.Forms.PictureBox
    Friend WithEvents lblMensajes As System.Windows.Forms.Label
End Class
