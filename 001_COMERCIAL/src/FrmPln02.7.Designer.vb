' Diseño de FrmPln02: cada control declarado en sus piezas, en el contenedor que el código supone.
Partial Class FrmPln02
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tstBOrden = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstSalir = New System.Windows.Forms.ToolStripButton()
        Me.l12 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.lblEstadoM = New System.Windows.Forms.Label()
        Me.mskAcceso = New System.Windows.Forms.MaskedTextBox()
        Me.bgwPedidos = New System.ComponentModel.BackgroundWorker()
        Me.tstPlanear = New System.Windows.Forms.ToolStripButton()
        Me.tstSerie = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mensaje = New System.Windows.Forms.PictureBox()
        Me.Mensajes = New System.Windows.Forms.Label()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.tstFormatos = New System.Windows.Forms.ToolStripButton()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.pnlArchivos = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.TstEVirtual = New System.Windows.Forms.ToolStripButton()
        Me.tabOP = New System.Windows.Forms.TabPage()
        Me.rbtBuscar = New System.Windows.Forms.Button()
        Me.txtobservaciones = New System.Windows.Forms.TextBox()
        Me.txtCantidadp_Ant = New System.Windows.Forms.TextBox()
        Me.txtRH = New System.Windows.Forms.TextBox()
        Me.txtDiaAdicional = New System.Windows.Forms.TextBox()
        Me.txtIdGTurnos = New System.Windows.Forms.TextBox()
        Me.txtMRP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblRequerimientos = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rbtEmbarque = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlSerie = New System.Windows.Forms.Panel()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.txtSufijo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlFechaE = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.lblFechaE = New System.Windows.Forms.Label()
        Me.txtFechaE = New System.Windows.Forms.TextBox()
        Me.pnlpxhl = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlproduccion = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTMuerto = New System.Windows.Forms.TextBox()
        Me.lblHExtras = New System.Windows.Forms.Label()
        Me.txtHTotales = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.cboMotivoHE = New System.Windows.Forms.ComboBox()
        Me.txtTAdicional = New System.Windows.Forms.TextBox()
        Me.lblHTotales = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.txtDTotales = New System.Windows.Forms.TextBox()
        Me.lblTDiarios = New System.Windows.Forms.Label()
        Me.lblDtotales = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.pnlpxh = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtpxHora = New System.Windows.Forms.TextBox()
        Me.pnlObservacionesl = New System.Windows.Forms.Panel()
        Me.lblObservaciones = New System.Windows.Forms.Label()
        Me.CboMotivoS = New System.Windows.Forms.ComboBox()
        Me.cmdSuspender = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlRecursos = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblmaquina = New System.Windows.Forms.Label()
        Me.lblmolde = New System.Windows.Forms.Label()
        Me.cboMolde = New System.Windows.Forms.ComboBox()
        Me.txtMolde = New System.Windows.Forms.TextBox()
        Me.txtMaquina = New System.Windows.Forms.TextBox()
        Me.cboMaquina = New System.Windows.Forms.ComboBox()
        Me.pnlSemana = New System.Windows.Forms.Panel()
        Me.txtGturnos = New System.Windows.Forms.TextBox()
        Me.lblHorasT = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkNoLaboral = New System.Windows.Forms.CheckBox()
        Me.txtTurnoE = New System.Windows.Forms.TextBox()
        Me.txtturnos = New System.Windows.Forms.TextBox()
        Me.lblTExtra = New System.Windows.Forms.Label()
        Me.txtdSemana = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblTurnos = New System.Windows.Forms.Label()
        Me.lblDias = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlOrden = New System.Windows.Forms.Panel()
        Me.lblorden = New System.Windows.Forms.Label()
        Me.pnlEstado = New System.Windows.Forms.Panel()
        Me.rbtAceptado = New System.Windows.Forms.RadioButton()
        Me.rbtAsignar = New System.Windows.Forms.RadioButton()
        Me.pnlfechas = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtCantidadP = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.txtTurnoI = New System.Windows.Forms.TextBox()
        Me.txtProducir = New System.Windows.Forms.TextBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.lblProducir = New System.Windows.Forms.Label()
        Me.txtReservados = New System.Windows.Forms.TextBox()
        Me.lblTProducir = New System.Windows.Forms.Label()
        Me.txtTurnoF = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.dtpFechaI = New System.Windows.Forms.DateTimePicker()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.dtpFechaF = New System.Windows.Forms.DateTimePicker()
        Me.lblTurnoF = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.lblTurnoI = New System.Windows.Forms.Label()
        Me.lblReservados = New System.Windows.Forms.Label()
        Me.lblFechaF = New System.Windows.Forms.Label()
        Me.lblTOrden = New System.Windows.Forms.Label()
        Me.lblFechaI = New System.Windows.Forms.Label()
        Me.chkTCambioM = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.tabprincipal = New System.Windows.Forms.TabControl()
        Me.tstGrafico = New System.Windows.Forms.ToolStripButton()
        Me.tstMapa = New System.Windows.Forms.ToolStripButton()
        Me.tstDocumentos = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsmPorProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmAgrupado = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TsmAgrupadoComponentes = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTiemposMuertos = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.tstMenuTM = New System.Windows.Forms.ToolStrip()
        Me.tstGuardar = New System.Windows.Forms.ToolStripButton()
        Me.tstborrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstSalirTM = New System.Windows.Forms.ToolStripButton()
        Me.txtTiempoME = New System.Windows.Forms.TextBox()
        Me.lblTituloTME = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dgvTiemposMuertos = New System.Windows.Forms.DataGridView()
        Me.tstNuevo = New System.Windows.Forms.ToolStripButton()
        Me.cmdF3TM = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboTiempoMuerto = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdF3TE = New System.Windows.Forms.Button()
        Me.txtextra = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.dgvFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvHoras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvMotivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvidentpp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvidenttc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTotalTME = New System.Windows.Forms.TextBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdPartidas = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpTiempoME = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtRecursoHumano = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TsmEtiquetasDeProductos = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tstbitacora = New System.Windows.Forms.ToolStripButton()
        Me.TsmEtiqueta = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboOrdenP = New System.Windows.Forms.ComboBox()
        Me.txtSerieDoc = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.txtDesConcep = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.btnProd = New System.Windows.Forms.Button()
        Me.txtCodConcep = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CCODIGOP01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CNOMBREP01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASIGNA_T = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FINICIAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TINICIAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FFINAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TFINAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SERIE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPRODU01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CANTIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CANTIDAD_U = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RESERVADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCIR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOTALPROD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MOLDE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAQUINA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BTCAMBIOM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUFIJO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDENT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODIGO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FOLIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BMANTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BNOLABORAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PXHORA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PROCESO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SECCION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PADRE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECHUMANO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTEXTOEX01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CIMPORTE01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CANCEL_VIR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPRODU01B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFECHAEX01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DURHORAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Horas_ext = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CIDVALOR04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CIDMOVIM01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TURNOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TURNO_EX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALIDA_ACT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Secuencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MovDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMuerto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIPODOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.pnlAsigFech = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.txtTurnI2 = New System.Windows.Forms.TextBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.txtTurnF2 = New System.Windows.Forms.TextBox()
        Me.dtpFechF2 = New System.Windows.Forms.DateTimePicker()
        Me.dtpFechI2 = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dgvRpt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        Me.l12.SuspendLayout()
        Me.pnlArchivos.SuspendLayout()
        Me.pnlAsigFech.SuspendLayout()
        Me.pnlEstado.SuspendLayout()
        Me.pnlFechaE.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        Me.pnlMsg.SuspendLayout()
        Me.pnlObservacionesl.SuspendLayout()
        Me.pnlOrden.SuspendLayout()
        Me.pnlRecursos.SuspendLayout()
        Me.pnlSemana.SuspendLayout()
        Me.pnlSerie.SuspendLayout()
        Me.pnlTiemposMuertos.SuspendLayout()
        Me.pnlfechas.SuspendLayout()
        Me.pnlproduccion.SuspendLayout()
        Me.pnlpxh.SuspendLayout()
        Me.pnlpxhl.SuspendLayout()
        Me.tabOP.SuspendLayout()
        Me.tabprincipal.SuspendLayout()
        CType(Me.grdPartidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTiemposMuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.tstBOrden.Name = "tstBOrden"
        Me.tstBOrden.Text = "Borrar Orden"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.tstSalir.Name = "tstSalir"
        Me.tstSalir.Text = "tstSalir"
        Me.l12.Name = "l12"
        Me.l12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Size = New System.Drawing.Size(114, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Acceso"
        Me.lblEstado.Location = New System.Drawing.Point(3, 3)
        Me.lblEstado.Size = New System.Drawing.Size(114, 22)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Text = "Estado"
        Me.lblEstadoM.Location = New System.Drawing.Point(120, 3)
        Me.lblEstadoM.Size = New System.Drawing.Size(114, 22)
        Me.lblEstadoM.Name = "lblEstadoM"
        Me.lblEstadoM.Text = "EstadoM"
        Me.mskAcceso.Location = New System.Drawing.Point(120, 3)
        Me.mskAcceso.Size = New System.Drawing.Size(114, 22)
        Me.mskAcceso.Name = "mskAcceso"
        Me.tstPlanear.Name = "tstPlanear"
        Me.tstPlanear.Text = "tstPlanear"
        Me.tstSerie.Name = "tstSerie"
        Me.tstSerie.Text = "tstSerie"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.Mensaje.Location = New System.Drawing.Point(3, 3)
        Me.Mensaje.Size = New System.Drawing.Size(22, 22)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensajes.Location = New System.Drawing.Point(28, 3)
        Me.Mensajes.Size = New System.Drawing.Size(700, 22)
        Me.Mensajes.Name = "Mensajes"
        Me.Mensajes.Text = "Mensajes"
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tstFormatos.Name = "tstFormatos"
        Me.tstFormatos.Text = "Formatos"
        Me.Label67.Location = New System.Drawing.Point(3, 3)
        Me.Label67.Size = New System.Drawing.Size(114, 22)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Label67"
        Me.Button5.Location = New System.Drawing.Point(237, 3)
        Me.Button5.Size = New System.Drawing.Size(114, 22)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        Me.ListView1.Location = New System.Drawing.Point(120, 3)
        Me.ListView1.Size = New System.Drawing.Size(114, 22)
        Me.ListView1.Name = "ListView1"
        Me.Label26.Location = New System.Drawing.Point(354, 3)
        Me.Label26.Size = New System.Drawing.Size(114, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Label26"
        Me.Button1.Location = New System.Drawing.Point(120, 28)
        Me.Button1.Size = New System.Drawing.Size(114, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.ListView2.Location = New System.Drawing.Point(3, 28)
        Me.ListView2.Size = New System.Drawing.Size(114, 22)
        Me.ListView2.Name = "ListView2"
        Me.pnlArchivos.Location = New System.Drawing.Point(3, 368)
        Me.pnlArchivos.Size = New System.Drawing.Size(480, 81)
        Me.pnlArchivos.Name = "pnlArchivos"
        Me.pnlArchivos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(237, 28)
        Me.Label27.Size = New System.Drawing.Size(114, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Label27"
        Me.Button2.Location = New System.Drawing.Point(3, 53)
        Me.Button2.Size = New System.Drawing.Size(114, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.ListView3.Location = New System.Drawing.Point(354, 28)
        Me.ListView3.Size = New System.Drawing.Size(114, 22)
        Me.ListView3.Name = "ListView3"
        Me.TstEVirtual.Name = "TstEVirtual"
        Me.TstEVirtual.Text = "Baja virtual"
        Me.tabOP.Name = "tabOP"
        Me.tabOP.Size = New System.Drawing.Size(1243, 652)
        Me.rbtBuscar.Location = New System.Drawing.Point(120, 28)
        Me.rbtBuscar.Size = New System.Drawing.Size(114, 22)
        Me.rbtBuscar.Name = "rbtBuscar"
        Me.rbtBuscar.Text = "rbtBuscar"
        Me.txtobservaciones.Location = New System.Drawing.Point(120, 3)
        Me.txtobservaciones.Size = New System.Drawing.Size(114, 22)
        Me.txtobservaciones.Name = "txtobservaciones"
        Me.txtCantidadp_Ant.Location = New System.Drawing.Point(3, 103)
        Me.txtCantidadp_Ant.Size = New System.Drawing.Size(114, 22)
        Me.txtCantidadp_Ant.Name = "txtCantidadp_Ant"
        Me.txtRH.Location = New System.Drawing.Point(120, 3)
        Me.txtRH.Size = New System.Drawing.Size(114, 22)
        Me.txtRH.Name = "txtRH"
        Me.txtDiaAdicional.Location = New System.Drawing.Point(120, 53)
        Me.txtDiaAdicional.Size = New System.Drawing.Size(114, 22)
        Me.txtDiaAdicional.Name = "txtDiaAdicional"
        Me.txtIdGTurnos.Location = New System.Drawing.Point(237, 53)
        Me.txtIdGTurnos.Size = New System.Drawing.Size(114, 22)
        Me.txtIdGTurnos.Name = "txtIdGTurnos"
        Me.txtMRP.Location = New System.Drawing.Point(237, 103)
        Me.txtMRP.Size = New System.Drawing.Size(114, 22)
        Me.txtMRP.Name = "txtMRP"
        Me.Label17.Size = New System.Drawing.Size(114, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.Label17.Visible = False
        Me.Label9.Size = New System.Drawing.Size(114, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        Me.lblRequerimientos.Location = New System.Drawing.Point(120, 103)
        Me.lblRequerimientos.Size = New System.Drawing.Size(114, 22)
        Me.lblRequerimientos.Name = "lblRequerimientos"
        Me.lblRequerimientos.Text = "Requerimientos"
        Me.Label8.Size = New System.Drawing.Size(114, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        Me.Label13.Size = New System.Drawing.Size(114, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.Visible = False
        Me.Label7.Size = New System.Drawing.Size(114, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.Visible = False
        Me.Label16.Size = New System.Drawing.Size(114, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me.Label16.Visible = False
        Me.Label15.Size = New System.Drawing.Size(114, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.Label15.Visible = False
        Me.Label12.Size = New System.Drawing.Size(114, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.Visible = False
        Me.rbtEmbarque.Location = New System.Drawing.Point(3, 28)
        Me.rbtEmbarque.Size = New System.Drawing.Size(114, 22)
        Me.rbtEmbarque.Name = "rbtEmbarque"
        Me.rbtEmbarque.Text = "rbtEmbarque"
        Me.Label3.Size = New System.Drawing.Size(114, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        Me.Label6.Size = New System.Drawing.Size(114, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.Visible = False
        Me.Label14.Size = New System.Drawing.Size(114, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.Label14.Visible = False
        Me.pnlSerie.Location = New System.Drawing.Point(971, 233)
        Me.pnlSerie.Size = New System.Drawing.Size(244, 31)
        Me.pnlSerie.Name = "pnlSerie"
        Me.pnlSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerie.Location = New System.Drawing.Point(3, 3)
        Me.txtSerie.Size = New System.Drawing.Size(114, 22)
        Me.txtSerie.Name = "txtSerie"
        Me.Panel27.Size = New System.Drawing.Size(114, 22)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Visible = False
        Me.txtSufijo.Location = New System.Drawing.Point(120, 3)
        Me.txtSufijo.Size = New System.Drawing.Size(114, 22)
        Me.txtSufijo.Name = "txtSufijo"
        Me.Label11.Size = New System.Drawing.Size(114, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        Me.Label5.Size = New System.Drawing.Size(114, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        Me.pnlFechaE.Location = New System.Drawing.Point(735, 3)
        Me.pnlFechaE.Size = New System.Drawing.Size(244, 31)
        Me.pnlFechaE.Name = "pnlFechaE"
        Me.pnlFechaE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Size = New System.Drawing.Size(114, 22)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Visible = False
        Me.lblFechaE.Location = New System.Drawing.Point(3, 3)
        Me.lblFechaE.Size = New System.Drawing.Size(114, 22)
        Me.lblFechaE.Name = "lblFechaE"
        Me.lblFechaE.Text = "FechaE"
        Me.txtFechaE.Location = New System.Drawing.Point(120, 3)
        Me.txtFechaE.Size = New System.Drawing.Size(114, 22)
        Me.txtFechaE.Name = "txtFechaE"
        Me.pnlpxhl.Location = New System.Drawing.Point(487, 148)
        Me.pnlpxhl.Size = New System.Drawing.Size(362, 31)
        Me.pnlpxhl.Name = "pnlpxhl"
        Me.pnlpxhl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Size = New System.Drawing.Size(114, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Recurso Humano"
        Me.pnlproduccion.Location = New System.Drawing.Point(487, 233)
        Me.pnlproduccion.Size = New System.Drawing.Size(480, 106)
        Me.pnlproduccion.Name = "pnlproduccion"
        Me.pnlproduccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(3, 53)
        Me.Label10.Size = New System.Drawing.Size(114, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Tiempo Muerto"
        Me.txtTMuerto.Location = New System.Drawing.Point(120, 53)
        Me.txtTMuerto.Size = New System.Drawing.Size(114, 22)
        Me.txtTMuerto.Name = "txtTMuerto"
        Me.lblHExtras.Location = New System.Drawing.Point(237, 28)
        Me.lblHExtras.Size = New System.Drawing.Size(114, 22)
        Me.lblHExtras.Name = "lblHExtras"
        Me.lblHExtras.Text = "HExtras"
        Me.txtHTotales.Location = New System.Drawing.Point(120, 3)
        Me.txtHTotales.Size = New System.Drawing.Size(114, 22)
        Me.txtHTotales.Name = "txtHTotales"
        Me.Panel17.Size = New System.Drawing.Size(114, 22)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Visible = False
        Me.cboMotivoHE.Location = New System.Drawing.Point(237, 53)
        Me.cboMotivoHE.Size = New System.Drawing.Size(114, 22)
        Me.cboMotivoHE.Name = "cboMotivoHE"
        Me.txtTAdicional.Location = New System.Drawing.Point(120, 28)
        Me.txtTAdicional.Size = New System.Drawing.Size(114, 22)
        Me.txtTAdicional.Name = "txtTAdicional"
        Me.lblHTotales.Location = New System.Drawing.Point(3, 3)
        Me.lblHTotales.Size = New System.Drawing.Size(114, 22)
        Me.lblHTotales.Name = "lblHTotales"
        Me.lblHTotales.Text = "HTotales"
        Me.Panel16.Size = New System.Drawing.Size(114, 22)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Visible = False
        Me.txtDTotales.Location = New System.Drawing.Point(354, 3)
        Me.txtDTotales.Size = New System.Drawing.Size(114, 22)
        Me.txtDTotales.Name = "txtDTotales"
        Me.lblTDiarios.Location = New System.Drawing.Point(3, 28)
        Me.lblTDiarios.Size = New System.Drawing.Size(114, 22)
        Me.lblTDiarios.Name = "lblTDiarios"
        Me.lblTDiarios.Text = "TDiarios"
        Me.lblDtotales.Location = New System.Drawing.Point(237, 3)
        Me.lblDtotales.Size = New System.Drawing.Size(114, 22)
        Me.lblDtotales.Name = "lblDtotales"
        Me.lblDtotales.Text = "Dtotales"
        Me.Panel12.Size = New System.Drawing.Size(114, 22)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Visible = False
        Me.Panel14.Size = New System.Drawing.Size(114, 22)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Visible = False
        Me.pnlpxh.Location = New System.Drawing.Point(853, 148)
        Me.pnlpxh.Size = New System.Drawing.Size(126, 31)
        Me.pnlpxh.Name = "pnlpxh"
        Me.pnlpxh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Size = New System.Drawing.Size(114, 22)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Visible = False
        Me.txtpxHora.Location = New System.Drawing.Point(3, 3)
        Me.txtpxHora.Size = New System.Drawing.Size(114, 22)
        Me.txtpxHora.Name = "txtpxHora"
        Me.pnlObservacionesl.Location = New System.Drawing.Point(3, 88)
        Me.pnlObservacionesl.Size = New System.Drawing.Size(480, 56)
        Me.pnlObservacionesl.Name = "pnlObservacionesl"
        Me.pnlObservacionesl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.lblObservaciones.Size = New System.Drawing.Size(114, 22)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Text = "Observaciones"
        Me.CboMotivoS.Location = New System.Drawing.Point(354, 3)
        Me.CboMotivoS.Size = New System.Drawing.Size(114, 22)
        Me.CboMotivoS.Name = "CboMotivoS"
        Me.cmdSuspender.Location = New System.Drawing.Point(3, 28)
        Me.cmdSuspender.Size = New System.Drawing.Size(114, 22)
        Me.cmdSuspender.Name = "cmdSuspender"
        Me.cmdSuspender.Text = "Suspender"
        Me.Label2.Location = New System.Drawing.Point(237, 3)
        Me.Label2.Size = New System.Drawing.Size(114, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Motivo"
        Me.pnlRecursos.Location = New System.Drawing.Point(487, 88)
        Me.pnlRecursos.Size = New System.Drawing.Size(480, 56)
        Me.pnlRecursos.Name = "pnlRecursos"
        Me.pnlRecursos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Size = New System.Drawing.Size(114, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Visible = False
        Me.Panel4.Size = New System.Drawing.Size(114, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Visible = False
        Me.lblmaquina.Location = New System.Drawing.Point(354, 3)
        Me.lblmaquina.Size = New System.Drawing.Size(114, 22)
        Me.lblmaquina.Name = "lblmaquina"
        Me.lblmaquina.Text = "maquina"
        Me.lblmolde.Location = New System.Drawing.Point(3, 3)
        Me.lblmolde.Size = New System.Drawing.Size(114, 22)
        Me.lblmolde.Name = "lblmolde"
        Me.lblmolde.Text = "molde"
        Me.cboMolde.Location = New System.Drawing.Point(120, 3)
        Me.cboMolde.Size = New System.Drawing.Size(114, 22)
        Me.cboMolde.Name = "cboMolde"
        Me.txtMolde.Location = New System.Drawing.Point(237, 3)
        Me.txtMolde.Size = New System.Drawing.Size(114, 22)
        Me.txtMolde.Name = "txtMolde"
        Me.txtMaquina.Location = New System.Drawing.Point(120, 28)
        Me.txtMaquina.Size = New System.Drawing.Size(114, 22)
        Me.txtMaquina.Name = "txtMaquina"
        Me.cboMaquina.Location = New System.Drawing.Point(3, 28)
        Me.cboMaquina.Size = New System.Drawing.Size(114, 22)
        Me.cboMaquina.Name = "cboMaquina"
        Me.pnlSemana.Location = New System.Drawing.Point(3, 148)
        Me.pnlSemana.Size = New System.Drawing.Size(480, 81)
        Me.pnlSemana.Name = "pnlSemana"
        Me.pnlSemana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGturnos.Location = New System.Drawing.Point(3, 53)
        Me.txtGturnos.Size = New System.Drawing.Size(114, 22)
        Me.txtGturnos.Name = "txtGturnos"
        Me.lblHorasT.Location = New System.Drawing.Point(354, 28)
        Me.lblHorasT.Size = New System.Drawing.Size(114, 22)
        Me.lblHorasT.Name = "lblHorasT"
        Me.lblHorasT.Text = "HorasT"
        Me.Panel1.Size = New System.Drawing.Size(114, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Visible = False
        Me.chkNoLaboral.Location = New System.Drawing.Point(237, 28)
        Me.chkNoLaboral.Size = New System.Drawing.Size(114, 22)
        Me.chkNoLaboral.Name = "chkNoLaboral"
        Me.chkNoLaboral.Text = "No laboral"
        Me.txtTurnoE.Location = New System.Drawing.Point(120, 28)
        Me.txtTurnoE.Size = New System.Drawing.Size(114, 22)
        Me.txtTurnoE.Name = "txtTurnoE"
        Me.txtturnos.Location = New System.Drawing.Point(354, 3)
        Me.txtturnos.Size = New System.Drawing.Size(114, 22)
        Me.txtturnos.Name = "txtturnos"
        Me.lblTExtra.Location = New System.Drawing.Point(3, 28)
        Me.lblTExtra.Size = New System.Drawing.Size(114, 22)
        Me.lblTExtra.Name = "lblTExtra"
        Me.lblTExtra.Text = "TExtra"
        Me.txtdSemana.Location = New System.Drawing.Point(120, 3)
        Me.txtdSemana.Size = New System.Drawing.Size(114, 22)
        Me.txtdSemana.Name = "txtdSemana"
        Me.Panel7.Size = New System.Drawing.Size(114, 22)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Visible = False
        Me.lblTurnos.Location = New System.Drawing.Point(237, 3)
        Me.lblTurnos.Size = New System.Drawing.Size(114, 22)
        Me.lblTurnos.Name = "lblTurnos"
        Me.lblTurnos.Text = "Turnos"
        Me.lblDias.Location = New System.Drawing.Point(3, 3)
        Me.lblDias.Size = New System.Drawing.Size(114, 22)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Text = "Dias"
        Me.Panel6.Size = New System.Drawing.Size(114, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Visible = False
        Me.Panel2.Size = New System.Drawing.Size(114, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Visible = False
        Me.pnlOrden.Location = New System.Drawing.Point(3, 3)
        Me.pnlOrden.Size = New System.Drawing.Size(480, 81)
        Me.pnlOrden.Name = "pnlOrden"
        Me.pnlOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblorden.Location = New System.Drawing.Point(3, 3)
        Me.lblorden.Size = New System.Drawing.Size(114, 22)
        Me.lblorden.Name = "lblorden"
        Me.lblorden.Text = "orden"
        Me.pnlEstado.Location = New System.Drawing.Point(487, 3)
        Me.pnlEstado.Size = New System.Drawing.Size(244, 31)
        Me.pnlEstado.Name = "pnlEstado"
        Me.pnlEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rbtAceptado.Location = New System.Drawing.Point(354, 3)
        Me.rbtAceptado.Size = New System.Drawing.Size(114, 22)
        Me.rbtAceptado.Name = "rbtAceptado"
        Me.rbtAceptado.Text = "rbtAceptado"
        Me.rbtAsignar.Location = New System.Drawing.Point(237, 3)
        Me.rbtAsignar.Size = New System.Drawing.Size(114, 22)
        Me.rbtAsignar.Name = "rbtAsignar"
        Me.rbtAsignar.Text = "rbtAsignar"
        Me.pnlfechas.Location = New System.Drawing.Point(3, 233)
        Me.pnlfechas.Size = New System.Drawing.Size(480, 131)
        Me.pnlfechas.Name = "pnlfechas"
        Me.pnlfechas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Size = New System.Drawing.Size(114, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Visible = False
        Me.txtCantidadP.Location = New System.Drawing.Point(354, 78)
        Me.txtCantidadP.Size = New System.Drawing.Size(114, 22)
        Me.txtCantidadP.Name = "txtCantidadP"
        Me.Panel3.Size = New System.Drawing.Size(114, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Visible = False
        Me.Panel23.Size = New System.Drawing.Size(114, 22)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Visible = False
        Me.txtTurnoI.Location = New System.Drawing.Point(354, 3)
        Me.txtTurnoI.Size = New System.Drawing.Size(114, 22)
        Me.txtTurnoI.Name = "txtTurnoI"
        Me.txtProducir.Location = New System.Drawing.Point(120, 78)
        Me.txtProducir.Size = New System.Drawing.Size(114, 22)
        Me.txtProducir.Name = "txtProducir"
        Me.Panel24.Size = New System.Drawing.Size(114, 22)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Visible = False
        Me.Panel22.Size = New System.Drawing.Size(114, 22)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Visible = False
        Me.lblProducir.Location = New System.Drawing.Point(3, 78)
        Me.lblProducir.Size = New System.Drawing.Size(114, 22)
        Me.lblProducir.Name = "lblProducir"
        Me.lblProducir.Text = "Producir"
        Me.txtReservados.Location = New System.Drawing.Point(354, 53)
        Me.txtReservados.Size = New System.Drawing.Size(114, 22)
        Me.txtReservados.Name = "txtReservados"
        Me.lblTProducir.Location = New System.Drawing.Point(237, 78)
        Me.lblTProducir.Size = New System.Drawing.Size(114, 22)
        Me.lblTProducir.Name = "lblTProducir"
        Me.lblTProducir.Text = "TProducir"
        Me.txtTurnoF.Location = New System.Drawing.Point(354, 28)
        Me.txtTurnoF.Size = New System.Drawing.Size(114, 22)
        Me.txtTurnoF.Name = "txtTurnoF"
        Me.Panel18.Size = New System.Drawing.Size(114, 22)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Visible = False
        Me.Panel21.Size = New System.Drawing.Size(114, 22)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Visible = False
        Me.dtpFechaF.Location = New System.Drawing.Point(120, 28)
        Me.dtpFechaF.Size = New System.Drawing.Size(114, 22)
        Me.dtpFechaF.Name = "dtpFechaF"
        Me.TxtTotal.Location = New System.Drawing.Point(120, 53)
        Me.TxtTotal.Size = New System.Drawing.Size(114, 22)
        Me.TxtTotal.Name = "TxtTotal"
        Me.dtpFechaI.Location = New System.Drawing.Point(120, 3)
        Me.dtpFechaI.Size = New System.Drawing.Size(114, 22)
        Me.dtpFechaI.Name = "dtpFechaI"
        Me.lblTurnoF.Location = New System.Drawing.Point(237, 28)
        Me.lblTurnoF.Size = New System.Drawing.Size(114, 22)
        Me.lblTurnoF.Name = "lblTurnoF"
        Me.lblTurnoF.Text = "TurnoF"
        Me.Panel20.Size = New System.Drawing.Size(114, 22)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Visible = False
        Me.lblTurnoI.Location = New System.Drawing.Point(237, 3)
        Me.lblTurnoI.Size = New System.Drawing.Size(114, 22)
        Me.lblTurnoI.Name = "lblTurnoI"
        Me.lblTurnoI.Text = "TurnoI"
        Me.lblReservados.Location = New System.Drawing.Point(237, 53)
        Me.lblReservados.Size = New System.Drawing.Size(114, 22)
        Me.lblReservados.Name = "lblReservados"
        Me.lblReservados.Text = "Reservados"
        Me.lblFechaF.Location = New System.Drawing.Point(3, 28)
        Me.lblFechaF.Size = New System.Drawing.Size(114, 22)
        Me.lblFechaF.Name = "lblFechaF"
        Me.lblFechaF.Text = "FechaF"
        Me.lblTOrden.Location = New System.Drawing.Point(3, 53)
        Me.lblTOrden.Size = New System.Drawing.Size(114, 22)
        Me.lblTOrden.Name = "lblTOrden"
        Me.lblTOrden.Text = "TOrden"
        Me.lblFechaI.Location = New System.Drawing.Point(3, 3)
        Me.lblFechaI.Size = New System.Drawing.Size(114, 22)
        Me.lblFechaI.Name = "lblFechaI"
        Me.lblFechaI.Text = "FechaI"
        Me.chkTCambioM.Location = New System.Drawing.Point(237, 28)
        Me.chkTCambioM.Size = New System.Drawing.Size(114, 22)
        Me.chkTCambioM.Name = "chkTCambioM"
        Me.chkTCambioM.Text = "Cambio molde"
        Me.CheckBox2.Size = New System.Drawing.Size(114, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Visible = False
        Me.CheckBox2.Text = "CheckBox2"
        Me.tabprincipal.Name = "tabprincipal"
        Me.tstGrafico.Name = "tstGrafico"
        Me.tstGrafico.Text = "Gráfico"
        Me.tstMapa.Name = "tstMapa"
        Me.tstMapa.Text = "Mapa"
        Me.tstDocumentos.Name = "tstDocumentos"
        Me.tstDocumentos.Text = "Documentos"
        Me.TsmPorProducto.Name = "TsmPorProducto"
        Me.TsmPorProducto.Text = "Por producto"
        Me.TsmAgrupado.Name = "TsmAgrupado"
        Me.TsmAgrupado.Text = "Agrupado"
        Me.TsmAgrupadoComponentes.Name = "TsmAgrupadoComponentes"
        Me.TsmAgrupadoComponentes.Text = "Agrupado por componentes"
        Me.pnlTiemposMuertos.Size = New System.Drawing.Size(480, 287)
        Me.pnlTiemposMuertos.Name = "pnlTiemposMuertos"
        Me.pnlTiemposMuertos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(3, 259)
        Me.Panel9.Size = New System.Drawing.Size(114, 22)
        Me.Panel9.Name = "Panel9"
        Me.tstMenuTM.Location = New System.Drawing.Point(3, 31)
        Me.tstMenuTM.Size = New System.Drawing.Size(114, 22)
        Me.tstMenuTM.Name = "tstMenuTM"
        Me.tstGuardar.Name = "tstGuardar"
        Me.tstGuardar.Text = "Guardar"
        Me.tstborrar.Name = "tstborrar"
        Me.tstborrar.Text = "Borrar"
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.tstSalirTM.Name = "tstSalirTM"
        Me.tstSalirTM.Text = "Salir"
        Me.txtTiempoME.Location = New System.Drawing.Point(354, 31)
        Me.txtTiempoME.Size = New System.Drawing.Size(114, 22)
        Me.txtTiempoME.Name = "txtTiempoME"
        Me.lblTituloTME.Location = New System.Drawing.Point(3, 31)
        Me.lblTituloTME.Size = New System.Drawing.Size(231, 22)
        Me.lblTituloTME.Name = "lblTituloTME"
        Me.lblTituloTME.Text = "TituloTME"
        Me.Panel11.Location = New System.Drawing.Point(120, 259)
        Me.Panel11.Size = New System.Drawing.Size(114, 22)
        Me.Panel11.Name = "Panel11"
        Me.Label18.Location = New System.Drawing.Point(237, 31)
        Me.Label18.Size = New System.Drawing.Size(114, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Horas"
        Me.dgvTiemposMuertos.Location = New System.Drawing.Point(3, 81)
        Me.dgvTiemposMuertos.Size = New System.Drawing.Size(470, 120)
        Me.dgvTiemposMuertos.Name = "dgvTiemposMuertos"
        Me.tstNuevo.Name = "tstNuevo"
        Me.tstNuevo.Text = "Nuevo"
        Me.cmdF3TM.Location = New System.Drawing.Point(354, 53)
        Me.cmdF3TM.Size = New System.Drawing.Size(114, 22)
        Me.cmdF3TM.Name = "cmdF3TM"
        Me.cmdF3TM.Text = "Tiempo Muerto"
        Me.cboTiempoMuerto.Location = New System.Drawing.Point(354, 56)
        Me.cboTiempoMuerto.Size = New System.Drawing.Size(114, 22)
        Me.cboTiempoMuerto.Name = "cboTiempoMuerto"
        Me.Label21.Location = New System.Drawing.Point(3, 234)
        Me.Label21.Size = New System.Drawing.Size(114, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Total"
        Me.cmdF3TE.Location = New System.Drawing.Point(3, 78)
        Me.cmdF3TE.Size = New System.Drawing.Size(114, 22)
        Me.cmdF3TE.Name = "cmdF3TE"
        Me.cmdF3TE.Text = "Tiempo Extra"
        Me.txtextra.Location = New System.Drawing.Point(354, 28)
        Me.txtextra.Size = New System.Drawing.Size(114, 22)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.Text = "0"
        Me.Label20.Location = New System.Drawing.Point(237, 56)
        Me.Label20.Size = New System.Drawing.Size(114, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Motivo"
        Me.Panel8.Location = New System.Drawing.Point(354, 234)
        Me.Panel8.Size = New System.Drawing.Size(114, 22)
        Me.Panel8.Name = "Panel8"
        Me.txtTotalTME.Location = New System.Drawing.Point(120, 234)
        Me.txtTotalTME.Size = New System.Drawing.Size(114, 22)
        Me.txtTotalTME.Name = "txtTotalTME"
        Me.Panel13.Location = New System.Drawing.Point(237, 259)
        Me.Panel13.Size = New System.Drawing.Size(114, 22)
        Me.Panel13.Name = "Panel13"
        Me.Label22.Location = New System.Drawing.Point(237, 234)
        Me.Label22.Size = New System.Drawing.Size(114, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.grdPartidas.Location = New System.Drawing.Point(3, 453)
        Me.grdPartidas.Size = New System.Drawing.Size(1237, 196)
        Me.grdPartidas.Name = "grdPartidas"
        Me.dtpTiempoME.Location = New System.Drawing.Point(120, 56)
        Me.dtpTiempoME.Size = New System.Drawing.Size(114, 22)
        Me.dtpTiempoME.Name = "dtpTiempoME"
        Me.Label19.Location = New System.Drawing.Point(3, 56)
        Me.Label19.Size = New System.Drawing.Size(114, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Fecha"
        Me.TxtRecursoHumano.Location = New System.Drawing.Point(237, 3)
        Me.TxtRecursoHumano.Size = New System.Drawing.Size(114, 22)
        Me.TxtRecursoHumano.Name = "TxtRecursoHumano"
        Me.TsmEtiquetasDeProductos.Name = "TsmEtiquetasDeProductos"
        Me.TsmEtiquetasDeProductos.Text = "Etiquetas de productos"
        Me.Tstbitacora.Name = "Tstbitacora"
        Me.Tstbitacora.Text = "Bitácora"
        Me.TsmEtiqueta.Name = "TsmEtiqueta"
        Me.TsmEtiqueta.Text = "Etiqueta"
        Me.cboOrdenP.Location = New System.Drawing.Point(120, 3)
        Me.cboOrdenP.Size = New System.Drawing.Size(114, 22)
        Me.cboOrdenP.Name = "cboOrdenP"
        Me.txtSerieDoc.Location = New System.Drawing.Point(354, 28)
        Me.txtSerieDoc.Size = New System.Drawing.Size(114, 22)
        Me.txtSerieDoc.Name = "txtSerieDoc"
        Me.Label23.Location = New System.Drawing.Point(237, 28)
        Me.Label23.Size = New System.Drawing.Size(114, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Serie documento"
        Me.Panel19.Size = New System.Drawing.Size(114, 22)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Visible = False
        Me.txtDesConcep.Location = New System.Drawing.Point(237, 53)
        Me.txtDesConcep.Size = New System.Drawing.Size(114, 22)
        Me.txtDesConcep.Name = "txtDesConcep"
        Me.Panel26.Size = New System.Drawing.Size(114, 22)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Visible = False
        Me.btnProd.Location = New System.Drawing.Point(354, 53)
        Me.btnProd.Size = New System.Drawing.Size(114, 22)
        Me.btnProd.Name = "btnProd"
        Me.btnProd.Text = "Buscar concepto"
        Me.txtCodConcep.Location = New System.Drawing.Point(120, 53)
        Me.txtCodConcep.Size = New System.Drawing.Size(114, 22)
        Me.txtCodConcep.Name = "txtCodConcep"
        Me.Label24.Location = New System.Drawing.Point(3, 53)
        Me.Label24.Size = New System.Drawing.Size(114, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Concepto"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Cambiar fechas"
        Me.pnlAsigFech.Size = New System.Drawing.Size(480, 184)
        Me.pnlAsigFech.Name = "pnlAsigFech"
        Me.pnlAsigFech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Location = New System.Drawing.Point(3, 156)
        Me.Panel28.Size = New System.Drawing.Size(114, 22)
        Me.Panel28.Name = "Panel28"
        Me.Label25.Location = New System.Drawing.Point(120, 31)
        Me.Label25.Size = New System.Drawing.Size(114, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Label25"
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 31)
        Me.ToolStrip2.Size = New System.Drawing.Size(114, 22)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Guardar"
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Salir"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.GroupBox2.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox2.Size = New System.Drawing.Size(480, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "GroupBox2"
        Me.Panel29.Location = New System.Drawing.Point(3, 69)
        Me.Panel29.Size = New System.Drawing.Size(114, 22)
        Me.Panel29.Name = "Panel29"
        Me.txtTurnI2.Location = New System.Drawing.Point(354, 19)
        Me.txtTurnI2.Size = New System.Drawing.Size(114, 22)
        Me.txtTurnI2.Name = "txtTurnI2"
        Me.Panel30.Location = New System.Drawing.Point(120, 69)
        Me.Panel30.Size = New System.Drawing.Size(114, 22)
        Me.Panel30.Name = "Panel30"
        Me.txtTurnF2.Location = New System.Drawing.Point(354, 44)
        Me.txtTurnF2.Size = New System.Drawing.Size(114, 22)
        Me.txtTurnF2.Name = "txtTurnF2"
        Me.dtpFechF2.Location = New System.Drawing.Point(120, 44)
        Me.dtpFechF2.Size = New System.Drawing.Size(114, 22)
        Me.dtpFechF2.Name = "dtpFechF2"
        Me.dtpFechI2.Location = New System.Drawing.Point(120, 19)
        Me.dtpFechI2.Size = New System.Drawing.Size(114, 22)
        Me.dtpFechI2.Name = "dtpFechI2"
        Me.Label29.Location = New System.Drawing.Point(3, 19)
        Me.Label29.Size = New System.Drawing.Size(114, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Fecha inicial"
        Me.Label30.Location = New System.Drawing.Point(237, 19)
        Me.Label30.Size = New System.Drawing.Size(114, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Ciclo inicial"
        Me.Label31.Location = New System.Drawing.Point(3, 44)
        Me.Label31.Size = New System.Drawing.Size(114, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Fecha final"
        Me.Label32.Location = New System.Drawing.Point(237, 44)
        Me.Label32.Size = New System.Drawing.Size(114, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Ciclo final"
        Me.dgvRpt.Size = New System.Drawing.Size(200, 100)
        Me.dgvRpt.Name = "dgvRpt"
        Me.tstSerie.Text = "Parc. Plan."
        Me.rbtAsignar.Text = "Por asignar"
        Me.rbtAceptado.Text = "Aceptadas"
        Me.rbtEmbarque.Text = "Embarque"
        Me.rbtBuscar.Text = "Buscar"
        Me.tstSalir.Text = "Salir"
        Me.tstPlanear.Text = "Planear"
        Me.tabOP.Text = "Orden de Producción"
        Me.Button2.Text = "Salir"
        Me.Mensajes.Text = ""
        Me.lblEstadoM.Text = ""
        Me.mskAcceso.PasswordChar = "*"c
        Me.cboOrdenP.DisplayMember = "LOTE"
        Me.cboMolde.DisplayMember = "CODIGO_MO"
        Me.cboMaquina.DisplayMember = "CLAVE_MAQ"
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMenu.Size = New System.Drawing.Size(1250, 27)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMsg.Size = New System.Drawing.Size(1250, 28)
        Me.l12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.l12.Size = New System.Drawing.Size(1250, 28)
        Me.tabprincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mensaje.Visible = False
        Me.tstMenuTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTiemposMuertos.Location = New System.Drawing.Point(300, 120)
        Me.pnlTiemposMuertos.Visible = False
        Me.pnlAsigFech.Location = New System.Drawing.Point(400, 160)
        Me.pnlAsigFech.Visible = False
        Me.dgvRpt.Location = New System.Drawing.Point(0, 0)
        Me.dgvRpt.Visible = False
        Me.pnlTiemposMuertos.Size = New System.Drawing.Size(490, 320)
        Me.dgvTiemposMuertos.Location = New System.Drawing.Point(6, 110)
        Me.dtpFechaI.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechaF.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechI2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechF2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTiempoME.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.grdPartidas.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPartidas.AllowUserToAddRows = False
        Me.grdPartidas.AllowUserToDeleteRows = False
        Me.grdPartidas.AutoGenerateColumns = False
        Me.grdPartidas.ReadOnly = True
        Me.grdPartidas.MultiSelect = False
        Me.grdPartidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPartidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CCODIGOP01, Me.CNOMBREP01, Me.ASIGNA_T, Me.FINICIAL, Me.TINICIAL, Me.FFINAL, Me.TFINAL, Me.SERIE, Me.IDPRODU01, Me.CANTIDAD, Me.CANTIDAD_U, Me.RESERVADO, Me.PRODUCIR, Me.TOTALPROD, Me.MOLDE, Me.MAQUINA, Me.BTCAMBIOM, Me.SUFIJO, Me.IDENT, Me.CODIGO, Me.ORDEN, Me.FOLIO, Me.BMANTO, Me.BNOLABORAL, Me.PXHORA, Me.PROCESO, Me.SECCION, Me.UNIDAD, Me.PADRE, Me.RECHUMANO, Me.MRP, Me.CTEXTOEX01, Me.CIMPORTE01, Me.CANCEL_VIR, Me.IDPRODU01B, Me.PRODUCTO, Me.CFECHAEX01, Me.DURHORAS, Me.Horas_ext, Me.CIDVALOR04, Me.CIDMOVIM01, Me.DIAS, Me.TURNOS, Me.TURNO_EX, Me.SALIDA_ACT, Me.GOP, Me.Secuencia, Me.MovDestino, Me.TMuerto, Me.TIPODOC})
        Me.dgvTiemposMuertos.AllowUserToAddRows = False
        Me.dgvTiemposMuertos.AllowUserToDeleteRows = False
        Me.dgvTiemposMuertos.AutoGenerateColumns = False
        Me.dgvTiemposMuertos.ReadOnly = True
        Me.dgvTiemposMuertos.MultiSelect = False
        Me.dgvTiemposMuertos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTiemposMuertos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvFecha, Me.dgvHoras, Me.dgvMotivo, Me.dgvident, Me.dgvidentpp, Me.dgvidenttc, Me.dgvtipo})
        Me.CCODIGOP01.Name = "CCODIGOP01"
        Me.CCODIGOP01.DataPropertyName = "CCODIGOP01"
        Me.CCODIGOP01.HeaderText = "CCODIGOP01"
        Me.CNOMBREP01.Name = "CNOMBREP01"
        Me.CNOMBREP01.DataPropertyName = "CNOMBREP01"
        Me.CNOMBREP01.HeaderText = "CNOMBREP01"
        Me.ASIGNA_T.Name = "ASIGNA_T"
        Me.ASIGNA_T.DataPropertyName = "ASIGNA_T"
        Me.ASIGNA_T.HeaderText = "ASIGNA_T"
        Me.FINICIAL.Name = "FINICIAL"
        Me.FINICIAL.DataPropertyName = "FINICIAL"
        Me.FINICIAL.HeaderText = "FINICIAL"
        Me.TINICIAL.Name = "TINICIAL"
        Me.TINICIAL.DataPropertyName = "TINICIAL"
        Me.TINICIAL.HeaderText = "TINICIAL"
        Me.FFINAL.Name = "FFINAL"
        Me.FFINAL.DataPropertyName = "FFINAL"
        Me.FFINAL.HeaderText = "FFINAL"
        Me.TFINAL.Name = "TFINAL"
        Me.TFINAL.DataPropertyName = "TFINAL"
        Me.TFINAL.HeaderText = "TFINAL"
        Me.SERIE.Name = "SERIE"
        Me.SERIE.DataPropertyName = "SERIE"
        Me.SERIE.HeaderText = "SERIE"
        Me.IDPRODU01.Name = "IDPRODU01"
        Me.IDPRODU01.DataPropertyName = "IDPRODU01"
        Me.IDPRODU01.HeaderText = "IDPRODU01"
        Me.CANTIDAD.Name = "CANTIDAD"
        Me.CANTIDAD.DataPropertyName = "CANTIDAD"
        Me.CANTIDAD.HeaderText = "CANTIDAD"
        Me.CANTIDAD_U.Name = "CANTIDAD_U"
        Me.CANTIDAD_U.DataPropertyName = "CANTIDAD_U"
        Me.CANTIDAD_U.HeaderText = "CANTIDAD_U"
        Me.RESERVADO.Name = "RESERVADO"
        Me.RESERVADO.DataPropertyName = "RESERVADO"
        Me.RESERVADO.HeaderText = "RESERVADO"
        Me.PRODUCIR.Name = "PRODUCIR"
        Me.PRODUCIR.DataPropertyName = "PRODUCIR"
        Me.PRODUCIR.HeaderText = "PRODUCIR"
        Me.TOTALPROD.Name = "TOTALPROD"
        Me.TOTALPROD.DataPropertyName = "TOTALPROD"
        Me.TOTALPROD.HeaderText = "TOTALPROD"
        Me.MOLDE.Name = "MOLDE"
        Me.MOLDE.DataPropertyName = "MOLDE"
        Me.MOLDE.HeaderText = "MOLDE"
        Me.MAQUINA.Name = "MAQUINA"
        Me.MAQUINA.DataPropertyName = "MAQUINA"
        Me.MAQUINA.HeaderText = "MAQUINA"
        Me.BTCAMBIOM.Name = "BTCAMBIOM"
        Me.BTCAMBIOM.DataPropertyName = "BTCAMBIOM"
        Me.BTCAMBIOM.HeaderText = "BTCAMBIOM"
        Me.SUFIJO.Name = "SUFIJO"
        Me.SUFIJO.DataPropertyName = "SUFIJO"
        Me.SUFIJO.HeaderText = "SUFIJO"
        Me.IDENT.Name = "IDENT"
        Me.IDENT.DataPropertyName = "IDENT"
        Me.IDENT.HeaderText = "IDENT"
        Me.CODIGO.Name = "CODIGO"
        Me.CODIGO.DataPropertyName = "CODIGO"
        Me.CODIGO.HeaderText = "CODIGO"
        Me.ORDEN.Name = "ORDEN"
        Me.ORDEN.DataPropertyName = "ORDEN"
        Me.ORDEN.HeaderText = "ORDEN"
        Me.FOLIO.Name = "FOLIO"
        Me.FOLIO.DataPropertyName = "FOLIO"
        Me.FOLIO.HeaderText = "FOLIO"
        Me.BMANTO.Name = "BMANTO"
        Me.BMANTO.DataPropertyName = "BMANTO"
        Me.BMANTO.HeaderText = "BMANTO"
        Me.BNOLABORAL.Name = "BNOLABORAL"
        Me.BNOLABORAL.DataPropertyName = "BNOLABORAL"
        Me.BNOLABORAL.HeaderText = "BNOLABORAL"
        Me.PXHORA.Name = "PXHORA"
        Me.PXHORA.DataPropertyName = "PXHORA"
        Me.PXHORA.HeaderText = "PXHORA"
        Me.PROCESO.Name = "PROCESO"
        Me.PROCESO.DataPropertyName = "PROCESO"
        Me.PROCESO.HeaderText = "PROCESO"
        Me.SECCION.Name = "SECCION"
        Me.SECCION.DataPropertyName = "SECCION"
        Me.SECCION.HeaderText = "SECCION"
        Me.UNIDAD.Name = "UNIDAD"
        Me.UNIDAD.DataPropertyName = "UNIDAD"
        Me.UNIDAD.HeaderText = "UNIDAD"
        Me.PADRE.Name = "PADRE"
        Me.PADRE.DataPropertyName = "PADRE"
        Me.PADRE.HeaderText = "PADRE"
        Me.RECHUMANO.Name = "RECHUMANO"
        Me.RECHUMANO.DataPropertyName = "RECHUMANO"
        Me.RECHUMANO.HeaderText = "RECHUMANO"
        Me.MRP.Name = "MRP"
        Me.MRP.DataPropertyName = "MRP"
        Me.MRP.HeaderText = "MRP"
        Me.CTEXTOEX01.Name = "CTEXTOEX01"
        Me.CTEXTOEX01.DataPropertyName = "CTEXTOEX01"
        Me.CTEXTOEX01.HeaderText = "CTEXTOEX01"
        Me.CIMPORTE01.Name = "CIMPORTE01"
        Me.CIMPORTE01.DataPropertyName = "CIMPORTE01"
        Me.CIMPORTE01.HeaderText = "CIMPORTE01"
        Me.CANCEL_VIR.Name = "CANCEL_VIR"
        Me.CANCEL_VIR.DataPropertyName = "CANCEL_VIR"
        Me.CANCEL_VIR.HeaderText = "CANCEL_VIR"
        Me.IDPRODU01B.Name = "IDPRODU01B"
        Me.IDPRODU01B.DataPropertyName = "IDPRODU01B"
        Me.IDPRODU01B.HeaderText = "IDPRODU01B"
        Me.PRODUCTO.Name = "PRODUCTO"
        Me.PRODUCTO.DataPropertyName = "PRODUCTO"
        Me.PRODUCTO.HeaderText = "PRODUCTO"
        Me.CFECHAEX01.Name = "CFECHAEX01"
        Me.CFECHAEX01.DataPropertyName = "CFECHAEX01"
        Me.CFECHAEX01.HeaderText = "CFECHAEX01"
        Me.DURHORAS.Name = "DURHORAS"
        Me.DURHORAS.DataPropertyName = "DURHORAS"
        Me.DURHORAS.HeaderText = "DURHORAS"
        Me.Horas_ext.Name = "Horas_ext"
        Me.Horas_ext.DataPropertyName = "HORAS_EXT"
        Me.Horas_ext.HeaderText = "Horas_ext"
        Me.CIDVALOR04.Name = "CIDVALOR04"
        Me.CIDVALOR04.DataPropertyName = "CIDVALOR04"
        Me.CIDVALOR04.HeaderText = "CIDVALOR04"
        Me.CIDMOVIM01.Name = "CIDMOVIM01"
        Me.CIDMOVIM01.DataPropertyName = "CIDMOVIM01"
        Me.CIDMOVIM01.HeaderText = "CIDMOVIM01"
        Me.DIAS.Name = "DIAS"
        Me.DIAS.DataPropertyName = "DIAS"
        Me.DIAS.HeaderText = "DIAS"
        Me.TURNOS.Name = "TURNOS"
        Me.TURNOS.DataPropertyName = "TURNOS"
        Me.TURNOS.HeaderText = "TURNOS"
        Me.TURNO_EX.Name = "TURNO_EX"
        Me.TURNO_EX.DataPropertyName = "TURNO_EX"
        Me.TURNO_EX.HeaderText = "TURNO_EX"
        Me.SALIDA_ACT.Name = "SALIDA_ACT"
        Me.SALIDA_ACT.DataPropertyName = "SALIDA_ACT"
        Me.SALIDA_ACT.HeaderText = "SALIDA_ACT"
        Me.GOP.Name = "GOP"
        Me.GOP.DataPropertyName = "GOP"
        Me.GOP.HeaderText = "GOP"
        Me.Secuencia.Name = "Secuencia"
        Me.Secuencia.DataPropertyName = "ZSECUENCIA"
        Me.Secuencia.HeaderText = "Secuencia"
        Me.MovDestino.Name = "MovDestino"
        Me.MovDestino.DataPropertyName = "MOVDESTINO"
        Me.MovDestino.HeaderText = "MovDestino"
        Me.TMuerto.Name = "TMuerto"
        Me.TMuerto.DataPropertyName = "TMUERTO"
        Me.TMuerto.HeaderText = "TMuerto"
        Me.TIPODOC.Name = "TIPODOC"
        Me.TIPODOC.DataPropertyName = "TIPODOC"
        Me.TIPODOC.HeaderText = "TIPODOC"
        Me.dgvFecha.Name = "dgvFecha"
        Me.dgvFecha.DataPropertyName = "Fecha"
        Me.dgvFecha.HeaderText = "Fecha"
        Me.dgvHoras.Name = "dgvHoras"
        Me.dgvHoras.DataPropertyName = "Horas"
        Me.dgvHoras.HeaderText = "Horas"
        Me.dgvMotivo.Name = "dgvMotivo"
        Me.dgvMotivo.DataPropertyName = "Descrip"
        Me.dgvMotivo.HeaderText = "Descrip"
        Me.dgvident.Name = "dgvident"
        Me.dgvident.DataPropertyName = "ident"
        Me.dgvident.HeaderText = "ident"
        Me.dgvidentpp.Name = "dgvidentpp"
        Me.dgvidentpp.DataPropertyName = "identpp"
        Me.dgvidentpp.HeaderText = "identpp"
        Me.dgvidenttc.Name = "dgvidenttc"
        Me.dgvidenttc.DataPropertyName = "identtc"
        Me.dgvidenttc.HeaderText = "identtc"
        Me.dgvtipo.Name = "dgvtipo"
        Me.dgvtipo.DataPropertyName = "tipo"
        Me.dgvtipo.HeaderText = "tipo"
        Me.dgvident.Visible = False
        Me.dgvidentpp.Visible = False
        Me.dgvidenttc.Visible = False
        Me.dgvtipo.Visible = False
        Me.dgvRpt.AllowUserToAddRows = False
        Me.dgvRpt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59})
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstBOrden, Me.ToolStripSeparator1, Me.tstPlanear, Me.tstSerie, Me.TstEVirtual, Me.ToolStripSeparator2, Me.tstGrafico, Me.tstMapa, Me.tstDocumentos, Me.tstFormatos, Me.Tstbitacora, Me.ToolStripButton1, Me.tstSalir})
        Me.tstMenuTM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstNuevo, Me.tstGuardar, Me.tstborrar, Me.ToolStripSeparator5, Me.tstSalirTM})
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator6})
        Me.tstDocumentos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmPorProducto, Me.TsmAgrupado, Me.TsmAgrupadoComponentes, Me.TsmEtiquetasDeProductos, Me.TsmEtiqueta})
        Me.Controls.Add(Me.pnlTiemposMuertos)
        Me.Controls.Add(Me.pnlAsigFech)
        Me.Controls.Add(Me.dgvRpt)
        Me.Controls.Add(Me.tabprincipal)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.l12)
        Me.Controls.Add(Me.pnlMsg)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.dtpFechI2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txtTurnI2)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.dtpFechF2)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.txtTurnF2)
        Me.GroupBox2.Controls.Add(Me.Panel29)
        Me.GroupBox2.Controls.Add(Me.Panel30)
        Me.l12.Controls.Add(Me.Label4)
        Me.l12.Controls.Add(Me.mskAcceso)
        Me.pnlArchivos.Controls.Add(Me.Label67)
        Me.pnlArchivos.Controls.Add(Me.ListView1)
        Me.pnlArchivos.Controls.Add(Me.Button5)
        Me.pnlArchivos.Controls.Add(Me.Label26)
        Me.pnlArchivos.Controls.Add(Me.ListView2)
        Me.pnlArchivos.Controls.Add(Me.Button1)
        Me.pnlArchivos.Controls.Add(Me.Label27)
        Me.pnlArchivos.Controls.Add(Me.ListView3)
        Me.pnlArchivos.Controls.Add(Me.Button2)
        Me.pnlAsigFech.Controls.Add(Me.ToolStrip2)
        Me.pnlAsigFech.Controls.Add(Me.Label25)
        Me.pnlAsigFech.Controls.Add(Me.GroupBox2)
        Me.pnlAsigFech.Controls.Add(Me.Panel28)
        Me.pnlEstado.Controls.Add(Me.lblEstado)
        Me.pnlEstado.Controls.Add(Me.lblEstadoM)
        Me.pnlFechaE.Controls.Add(Me.lblFechaE)
        Me.pnlFechaE.Controls.Add(Me.txtFechaE)
        Me.pnlMenu.Controls.Add(Me.ToolStrip1)
        Me.pnlMsg.Controls.Add(Me.Mensaje)
        Me.pnlMsg.Controls.Add(Me.Mensajes)
        Me.pnlObservacionesl.Controls.Add(Me.lblObservaciones)
        Me.pnlObservacionesl.Controls.Add(Me.txtobservaciones)
        Me.pnlObservacionesl.Controls.Add(Me.Label2)
        Me.pnlObservacionesl.Controls.Add(Me.CboMotivoS)
        Me.pnlObservacionesl.Controls.Add(Me.cmdSuspender)
        Me.pnlOrden.Controls.Add(Me.lblorden)
        Me.pnlOrden.Controls.Add(Me.cboOrdenP)
        Me.pnlOrden.Controls.Add(Me.rbtAsignar)
        Me.pnlOrden.Controls.Add(Me.rbtAceptado)
        Me.pnlOrden.Controls.Add(Me.rbtEmbarque)
        Me.pnlOrden.Controls.Add(Me.rbtBuscar)
        Me.pnlOrden.Controls.Add(Me.Label23)
        Me.pnlOrden.Controls.Add(Me.txtSerieDoc)
        Me.pnlOrden.Controls.Add(Me.Label24)
        Me.pnlOrden.Controls.Add(Me.txtCodConcep)
        Me.pnlOrden.Controls.Add(Me.txtDesConcep)
        Me.pnlOrden.Controls.Add(Me.btnProd)
        Me.pnlRecursos.Controls.Add(Me.lblmolde)
        Me.pnlRecursos.Controls.Add(Me.cboMolde)
        Me.pnlRecursos.Controls.Add(Me.txtMolde)
        Me.pnlRecursos.Controls.Add(Me.lblmaquina)
        Me.pnlRecursos.Controls.Add(Me.cboMaquina)
        Me.pnlRecursos.Controls.Add(Me.txtMaquina)
        Me.pnlRecursos.Controls.Add(Me.chkTCambioM)
        Me.pnlSemana.Controls.Add(Me.lblDias)
        Me.pnlSemana.Controls.Add(Me.txtdSemana)
        Me.pnlSemana.Controls.Add(Me.lblTurnos)
        Me.pnlSemana.Controls.Add(Me.txtturnos)
        Me.pnlSemana.Controls.Add(Me.lblTExtra)
        Me.pnlSemana.Controls.Add(Me.txtTurnoE)
        Me.pnlSemana.Controls.Add(Me.chkNoLaboral)
        Me.pnlSemana.Controls.Add(Me.lblHorasT)
        Me.pnlSemana.Controls.Add(Me.txtGturnos)
        Me.pnlSemana.Controls.Add(Me.txtDiaAdicional)
        Me.pnlSemana.Controls.Add(Me.txtIdGTurnos)
        Me.pnlSerie.Controls.Add(Me.txtSerie)
        Me.pnlSerie.Controls.Add(Me.txtSufijo)
        Me.pnlTiemposMuertos.Controls.Add(Me.tstMenuTM)
        Me.pnlTiemposMuertos.Controls.Add(Me.lblTituloTME)
        Me.pnlTiemposMuertos.Controls.Add(Me.Label18)
        Me.pnlTiemposMuertos.Controls.Add(Me.txtTiempoME)
        Me.pnlTiemposMuertos.Controls.Add(Me.Label19)
        Me.pnlTiemposMuertos.Controls.Add(Me.dtpTiempoME)
        Me.pnlTiemposMuertos.Controls.Add(Me.Label20)
        Me.pnlTiemposMuertos.Controls.Add(Me.cboTiempoMuerto)
        Me.pnlTiemposMuertos.Controls.Add(Me.dgvTiemposMuertos)
        Me.pnlTiemposMuertos.Controls.Add(Me.Label21)
        Me.pnlTiemposMuertos.Controls.Add(Me.txtTotalTME)
        Me.pnlTiemposMuertos.Controls.Add(Me.Label22)
        Me.pnlTiemposMuertos.Controls.Add(Me.Panel8)
        Me.pnlTiemposMuertos.Controls.Add(Me.Panel9)
        Me.pnlTiemposMuertos.Controls.Add(Me.Panel11)
        Me.pnlTiemposMuertos.Controls.Add(Me.Panel13)
        Me.pnlfechas.Controls.Add(Me.lblFechaI)
        Me.pnlfechas.Controls.Add(Me.dtpFechaI)
        Me.pnlfechas.Controls.Add(Me.lblTurnoI)
        Me.pnlfechas.Controls.Add(Me.txtTurnoI)
        Me.pnlfechas.Controls.Add(Me.lblFechaF)
        Me.pnlfechas.Controls.Add(Me.dtpFechaF)
        Me.pnlfechas.Controls.Add(Me.lblTurnoF)
        Me.pnlfechas.Controls.Add(Me.txtTurnoF)
        Me.pnlfechas.Controls.Add(Me.lblTOrden)
        Me.pnlfechas.Controls.Add(Me.TxtTotal)
        Me.pnlfechas.Controls.Add(Me.lblReservados)
        Me.pnlfechas.Controls.Add(Me.txtReservados)
        Me.pnlfechas.Controls.Add(Me.lblProducir)
        Me.pnlfechas.Controls.Add(Me.txtProducir)
        Me.pnlfechas.Controls.Add(Me.lblTProducir)
        Me.pnlfechas.Controls.Add(Me.txtCantidadP)
        Me.pnlfechas.Controls.Add(Me.txtCantidadp_Ant)
        Me.pnlfechas.Controls.Add(Me.lblRequerimientos)
        Me.pnlfechas.Controls.Add(Me.txtMRP)
        Me.pnlproduccion.Controls.Add(Me.lblHTotales)
        Me.pnlproduccion.Controls.Add(Me.txtHTotales)
        Me.pnlproduccion.Controls.Add(Me.lblDtotales)
        Me.pnlproduccion.Controls.Add(Me.txtDTotales)
        Me.pnlproduccion.Controls.Add(Me.lblTDiarios)
        Me.pnlproduccion.Controls.Add(Me.txtTAdicional)
        Me.pnlproduccion.Controls.Add(Me.lblHExtras)
        Me.pnlproduccion.Controls.Add(Me.txtextra)
        Me.pnlproduccion.Controls.Add(Me.Label10)
        Me.pnlproduccion.Controls.Add(Me.txtTMuerto)
        Me.pnlproduccion.Controls.Add(Me.cboMotivoHE)
        Me.pnlproduccion.Controls.Add(Me.cmdF3TM)
        Me.pnlproduccion.Controls.Add(Me.cmdF3TE)
        Me.pnlpxh.Controls.Add(Me.txtpxHora)
        Me.pnlpxhl.Controls.Add(Me.Label1)
        Me.pnlpxhl.Controls.Add(Me.txtRH)
        Me.pnlpxhl.Controls.Add(Me.TxtRecursoHumano)
        Me.tabOP.Controls.Add(Me.pnlOrden)
        Me.tabOP.Controls.Add(Me.pnlEstado)
        Me.tabOP.Controls.Add(Me.pnlFechaE)
        Me.tabOP.Controls.Add(Me.pnlObservacionesl)
        Me.tabOP.Controls.Add(Me.pnlRecursos)
        Me.tabOP.Controls.Add(Me.pnlSemana)
        Me.tabOP.Controls.Add(Me.pnlpxhl)
        Me.tabOP.Controls.Add(Me.pnlpxh)
        Me.tabOP.Controls.Add(Me.pnlfechas)
        Me.tabOP.Controls.Add(Me.pnlproduccion)
        Me.tabOP.Controls.Add(Me.pnlSerie)
        Me.tabOP.Controls.Add(Me.pnlArchivos)
        Me.tabOP.Controls.Add(Me.grdPartidas)
        Me.tabOP.Controls.Add(Me.Label17)
        Me.tabOP.Controls.Add(Me.Label9)
        Me.tabOP.Controls.Add(Me.Label8)
        Me.tabOP.Controls.Add(Me.Label13)
        Me.tabOP.Controls.Add(Me.Label7)
        Me.tabOP.Controls.Add(Me.Label16)
        Me.tabOP.Controls.Add(Me.Label15)
        Me.tabOP.Controls.Add(Me.Label12)
        Me.tabOP.Controls.Add(Me.Label3)
        Me.tabOP.Controls.Add(Me.Label6)
        Me.tabOP.Controls.Add(Me.Label14)
        Me.tabOP.Controls.Add(Me.Panel27)
        Me.tabOP.Controls.Add(Me.Label11)
        Me.tabOP.Controls.Add(Me.Label5)
        Me.tabOP.Controls.Add(Me.Panel25)
        Me.tabOP.Controls.Add(Me.Panel17)
        Me.tabOP.Controls.Add(Me.Panel16)
        Me.tabOP.Controls.Add(Me.Panel12)
        Me.tabOP.Controls.Add(Me.Panel14)
        Me.tabOP.Controls.Add(Me.Panel15)
        Me.tabOP.Controls.Add(Me.Panel5)
        Me.tabOP.Controls.Add(Me.Panel4)
        Me.tabOP.Controls.Add(Me.Panel1)
        Me.tabOP.Controls.Add(Me.Panel7)
        Me.tabOP.Controls.Add(Me.Panel6)
        Me.tabOP.Controls.Add(Me.Panel2)
        Me.tabOP.Controls.Add(Me.Panel10)
        Me.tabOP.Controls.Add(Me.Panel3)
        Me.tabOP.Controls.Add(Me.Panel23)
        Me.tabOP.Controls.Add(Me.Panel24)
        Me.tabOP.Controls.Add(Me.Panel22)
        Me.tabOP.Controls.Add(Me.Panel18)
        Me.tabOP.Controls.Add(Me.Panel21)
        Me.tabOP.Controls.Add(Me.Panel20)
        Me.tabOP.Controls.Add(Me.CheckBox2)
        Me.tabOP.Controls.Add(Me.Panel19)
        Me.tabOP.Controls.Add(Me.Panel26)
        Me.tabprincipal.Controls.Add(Me.tabOP)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1250, 760)
        Me.Name = "FrmPln02"
        Me.Text = "Asignación de Recursos"
        CType(Me.grdPartidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTiemposMuertos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabprincipal.ResumeLayout(False)
        Me.tabOP.ResumeLayout(False)
        Me.pnlpxhl.ResumeLayout(False)
        Me.pnlpxh.ResumeLayout(False)
        Me.pnlproduccion.ResumeLayout(False)
        Me.pnlfechas.ResumeLayout(False)
        Me.pnlTiemposMuertos.ResumeLayout(False)
        Me.pnlSerie.ResumeLayout(False)
        Me.pnlSemana.ResumeLayout(False)
        Me.pnlRecursos.ResumeLayout(False)
        Me.pnlOrden.ResumeLayout(False)
        Me.pnlObservacionesl.ResumeLayout(False)
        Me.pnlMsg.ResumeLayout(False)
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlFechaE.ResumeLayout(False)
        Me.pnlEstado.ResumeLayout(False)
        Me.pnlAsigFech.ResumeLayout(False)
        Me.pnlArchivos.ResumeLayout(False)
        Me.l12.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        AddHandler Me.Load, AddressOf Me.FRMPLN02_Load
        AddHandler Me.Disposed, AddressOf Me.FrmPln02_Disposed
        AddHandler Me.HandleDestroyed, Sub(s, e) If Not (Me.RecreatingHandle OrElse Me.Disposing OrElse Me.IsDisposed) Then FRMPLN02_HandleDestroyed(s, e)
    End Sub

End Class
