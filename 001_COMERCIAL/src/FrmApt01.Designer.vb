Partial Class FrmApt01
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grbEncabezado = New System.Windows.Forms.GroupBox()
        Me.txtOrdProd = New System.Windows.Forms.TextBox()
        Me.btnSeguimiento = New System.Windows.Forms.Button()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.txtDesConcep = New System.Windows.Forms.TextBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtCodConcep = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnConcepto = New System.Windows.Forms.Button()
        Me.txtSerieDoc = New System.Windows.Forms.TextBox()
        Me.lblSerie = New System.Windows.Forms.Label()
        Me.lblUnid1 = New System.Windows.Forms.Label()
        Me.lblUnid2 = New System.Windows.Forms.Label()
        Me.lblUnid3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtObservDoc = New System.Windows.Forms.TextBox()
        Me.mktAlmacen = New System.Windows.Forms.MaskedTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnAlmacen = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtAlm = New System.Windows.Forms.TextBox()
        Me.dtpfechaMov = New System.Windows.Forms.DateTimePicker()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCosto = New System.Windows.Forms.TextBox()
        Me.txtCantRes = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCantProd = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkAgrupado = New System.Windows.Forms.CheckBox()
        Me.txtDescrip = New System.Windows.Forms.TextBox()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmbOrdPro = New System.Windows.Forms.ComboBox()
        Me.txtOrdP = New System.Windows.Forms.TextBox()
        Me.txtCant = New System.Windows.Forms.TextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lblLote = New System.Windows.Forms.Label()
        Me.txtLote = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtExis = New System.Windows.Forms.TextBox()
        Me.lblExis = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnOrden = New System.Windows.Forms.Button()
        Me.MkTCant = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnProd = New System.Windows.Forms.Button()
        Me.TxtFecha = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtProd = New System.Windows.Forms.TextBox()
        Me.TxtTipo = New System.Windows.Forms.TextBox()
        Me.pnlMovCapas = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.lblCapa = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.dgvCapas = New System.Windows.Forms.DataGridView()
        Me.C01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLoteProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLoteComer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C04 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.C05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbDetalle = New System.Windows.Forms.GroupBox()
        Me.dgvEntradas2 = New System.Windows.Forms.DataGridView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DgvEntradas = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bgwMovimientos = New System.ComponentModel.BackgroundWorker()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.PicMsg = New System.Windows.Forms.PictureBox()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.PnlMovAuto = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarMovEnl = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarMovEnl = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnGrid = New System.Windows.Forms.Button()
        Me.dgvMovExtra = New System.Windows.Forms.DataGridView()
        Me.Selec = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvExtra = New System.Windows.Forms.DataGridView()
        Me.pnlConcepto = New System.Windows.Forms.Panel()
        Me.cmbConcepSal = New System.Windows.Forms.ComboBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.pnlAutoriza = New System.Windows.Forms.Panel()
        Me.txtPassCal = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.btnCancela = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarCalidad = New System.Windows.Forms.ToolStripButton()
        Me.pnlAdmon = New System.Windows.Forms.Panel()
        Me.cmbAlmAdmon = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAdminLote = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtAdmincant = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnAdmon = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.pnlSeries = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlGenMasi = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtSerieIni = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCanSerie = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dgvSeries = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlSubProd = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.dgvSubProd = New System.Windows.Forms.DataGridView()
        Me.cSubCod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubCos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubCant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubSel = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cIdSel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dgvCapasDev = New System.Windows.Forms.DataGridView()
        Me.CIDMOVIMIENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTEOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTEPROD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTECOM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COSTO_LOTE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFECHAFABRICACION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFECHACADUCIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CEXISTENCIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCANTIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CIDCAPA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFOLIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarDev = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarDev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pnlMovCapasDev = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.pnlSeriesDev = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.tsbAceptarSerieDev = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarSerieDev = New System.Windows.Forms.ToolStripButton()
        Me.tsbAgregarSerie = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dgvSeriesDev = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cfolioDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSelecTodo = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCantidadSerie = New System.Windows.Forms.TextBox()
        Me.pnlSeguimiento = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TreeGridView1 = New AdvancedDataGridView.TreeGridView()
        Me.cCodigo = New AdvancedDataGridView.TreeGridColumn()
        Me.cDescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label33 = New System.Windows.Forms.Label()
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
        Me.Cserie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Existencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlCapasMulti = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblTitCapa = New System.Windows.Forms.Label()
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.tsbMasivoCarga = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dtpFechaLote = New System.Windows.Forms.DateTimePicker()
        Me.btnMulti = New System.Windows.Forms.Button()
        Me.dgvCapaMulti = New System.Windows.Forms.DataGridView()
        Me.cSerieM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPedimentoM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cLoteM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFabricacionM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCaducidadM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDisponibleM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdCapaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFolioM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelecMulti = New System.Windows.Forms.DataGridViewImageColumn()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tsbNuevo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAgregar = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGuardar = New System.Windows.Forms.ToolStripButton()
        Me.tsbCerrarOp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtPwd = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tstMenu = New System.Windows.Forms.ToolStrip()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtLoteCom = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtLoteProd = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dtpCaducudad = New System.Windows.Forms.DateTimePicker()
        Me.dtpFabricacion = New System.Windows.Forms.DateTimePicker()
        Me.txtLoteMasivo = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtSerieInicio = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtTotalSerie = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ToolStrip12 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.pnlAsignacionMasiva = New System.Windows.Forms.Panel()
        Me.codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.almacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idProd1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idAlm1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idUnidad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lote2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocExt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cseries = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cproceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCostoMP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCostoServ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cObserv1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbEncabezado.SuspendLayout()
        Me.pnlMovCapas.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvCapas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbDetalle.SuspendLayout()
        CType(Me.dgvEntradas2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.DgvEntradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMsg.SuspendLayout()
        CType(Me.PicMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMovAuto.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvMovExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConcepto.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pnlAutoriza.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.pnlAdmon.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.pnlSeries.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlGenMasi.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSubProd.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgvSubProd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dgvCapasDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.pnlMovCapasDev.SuspendLayout()
        Me.pnlSeriesDev.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dgvSeriesDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeguimiento.SuspendLayout()
        CType(Me.TreeGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapasMulti.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.ToolStrip11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dgvCapaMulti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tstMenu.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.ToolStrip12.SuspendLayout()
        Me.pnlAsignacionMasiva.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbEncabezado
        '
        Me.grbEncabezado.Controls.Add(Me.txtOrdProd)
        Me.grbEncabezado.Controls.Add(Me.btnSeguimiento)
        Me.grbEncabezado.Controls.Add(Me.Panel21)
        Me.grbEncabezado.Controls.Add(Me.txtDesConcep)
        Me.grbEncabezado.Controls.Add(Me.Panel25)
        Me.grbEncabezado.Controls.Add(Me.Button2)
        Me.grbEncabezado.Controls.Add(Me.txtCodConcep)
        Me.grbEncabezado.Controls.Add(Me.Label29)
        Me.grbEncabezado.Controls.Add(Me.btnConcepto)
        Me.grbEncabezado.Controls.Add(Me.txtSerieDoc)
        Me.grbEncabezado.Controls.Add(Me.lblSerie)
        Me.grbEncabezado.Controls.Add(Me.lblUnid1)
        Me.grbEncabezado.Controls.Add(Me.lblUnid2)
        Me.grbEncabezado.Controls.Add(Me.lblUnid3)
        Me.grbEncabezado.Controls.Add(Me.Label27)
        Me.grbEncabezado.Controls.Add(Me.txtObservDoc)
        Me.grbEncabezado.Controls.Add(Me.mktAlmacen)
        Me.grbEncabezado.Controls.Add(Me.Panel7)
        Me.grbEncabezado.Controls.Add(Me.btnAlmacen)
        Me.grbEncabezado.Controls.Add(Me.Label5)
        Me.grbEncabezado.Controls.Add(Me.TxtAlm)
        Me.grbEncabezado.Controls.Add(Me.dtpfechaMov)
        Me.grbEncabezado.Controls.Add(Me.Panel19)
        Me.grbEncabezado.Controls.Add(Me.Label21)
        Me.grbEncabezado.Controls.Add(Me.txtCosto)
        Me.grbEncabezado.Controls.Add(Me.txtCantRes)
        Me.grbEncabezado.Controls.Add(Me.Panel18)
        Me.grbEncabezado.Controls.Add(Me.Label20)
        Me.grbEncabezado.Controls.Add(Me.txtCantProd)
        Me.grbEncabezado.Controls.Add(Me.Panel2)
        Me.grbEncabezado.Controls.Add(Me.Label19)
        Me.grbEncabezado.Controls.Add(Me.chkAgrupado)
        Me.grbEncabezado.Controls.Add(Me.txtDescrip)
        Me.grbEncabezado.Controls.Add(Me.txtSerie)
        Me.grbEncabezado.Controls.Add(Me.Button1)
        Me.grbEncabezado.Controls.Add(Me.CmbOrdPro)
        Me.grbEncabezado.Controls.Add(Me.txtOrdP)
        Me.grbEncabezado.Controls.Add(Me.txtCant)
        Me.grbEncabezado.Controls.Add(Me.Panel12)
        Me.grbEncabezado.Controls.Add(Me.lblLote)
        Me.grbEncabezado.Controls.Add(Me.txtLote)
        Me.grbEncabezado.Controls.Add(Me.Panel26)
        Me.grbEncabezado.Controls.Add(Me.Panel11)
        Me.grbEncabezado.Controls.Add(Me.txtExis)
        Me.grbEncabezado.Controls.Add(Me.lblExis)
        Me.grbEncabezado.Controls.Add(Me.Panel4)
        Me.grbEncabezado.Controls.Add(Me.btnOrden)
        Me.grbEncabezado.Controls.Add(Me.MkTCant)
        Me.grbEncabezado.Controls.Add(Me.MaskedTextBox1)
        Me.grbEncabezado.Controls.Add(Me.Label3)
        Me.grbEncabezado.Controls.Add(Me.Panel8)
        Me.grbEncabezado.Controls.Add(Me.Panel6)
        Me.grbEncabezado.Controls.Add(Me.Panel5)
        Me.grbEncabezado.Controls.Add(Me.btnProd)
        Me.grbEncabezado.Controls.Add(Me.TxtFecha)
        Me.grbEncabezado.Controls.Add(Me.Label1)
        Me.grbEncabezado.Controls.Add(Me.Label7)
        Me.grbEncabezado.Controls.Add(Me.Label6)
        Me.grbEncabezado.Controls.Add(Me.Label8)
        Me.grbEncabezado.Controls.Add(Me.Label4)
        Me.grbEncabezado.Controls.Add(Me.Label2)
        Me.grbEncabezado.Controls.Add(Me.Panel3)
        Me.grbEncabezado.Controls.Add(Me.TxtProd)
        Me.grbEncabezado.Controls.Add(Me.TxtTipo)
        Me.grbEncabezado.Location = New System.Drawing.Point(3, 30)
        Me.grbEncabezado.Name = "grbEncabezado"
        Me.grbEncabezado.Size = New System.Drawing.Size(932, 110)
        Me.grbEncabezado.TabIndex = 1
        Me.grbEncabezado.TabStop = False
        '
        'txtOrdProd
        '
        Me.txtOrdProd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOrdProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdProd.Location = New System.Drawing.Point(738, 33)
        Me.txtOrdProd.Name = "txtOrdProd"
        Me.txtOrdProd.Size = New System.Drawing.Size(185, 15)
        Me.txtOrdProd.TabIndex = 0
        '
        'btnSeguimiento
        '
        Me.btnSeguimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeguimiento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeguimiento.Location = New System.Drawing.Point(650, 81)
        Me.btnSeguimiento.Name = "btnSeguimiento"
        Me.btnSeguimiento.Size = New System.Drawing.Size(65, 20)
        Me.btnSeguimiento.TabIndex = 170
        Me.btnSeguimiento.Text = ">>"
        Me.btnSeguimiento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeguimiento.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Panel21.Location = New System.Drawing.Point(960, 361)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(652, 24)
        Me.Panel21.TabIndex = 167
        '
        'txtDesConcep
        '
        Me.txtDesConcep.BackColor = System.Drawing.SystemColors.Control
        Me.txtDesConcep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDesConcep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDesConcep.Location = New System.Drawing.Point(198, 361)
        Me.txtDesConcep.Name = "txtDesConcep"
        Me.txtDesConcep.Size = New System.Drawing.Size(536, 14)
        Me.txtDesConcep.TabIndex = 8
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Panel25.Location = New System.Drawing.Point(2070, 540)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(889, 32)
        Me.Panel25.TabIndex = 165
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(740, 358)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 19)
        Me.Button2.TabIndex = 161
        Me.Button2.Text = "F3"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtCodConcep
        '
        Me.txtCodConcep.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodConcep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCodConcep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodConcep.Location = New System.Drawing.Point(112, 361)
        Me.txtCodConcep.Name = "txtCodConcep"
        Me.txtCodConcep.Size = New System.Drawing.Size(82, 14)
        Me.txtCodConcep.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(27, 361)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 13)
        Me.Label29.TabIndex = 163
        Me.Label29.Text = "Concepto"
        '
        'btnConcepto
        '
        Me.btnConcepto.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnConcepto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConcepto.Location = New System.Drawing.Point(1270, 359)
        Me.btnConcepto.Name = "btnConcepto"
        Me.btnConcepto.Size = New System.Drawing.Size(76, 19)
        Me.btnConcepto.TabIndex = 160
        Me.btnConcepto.Text = "F3"
        Me.btnConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConcepto.UseVisualStyleBackColor = True
        '
        'txtSerieDoc
        '
        Me.txtSerieDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerieDoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerieDoc.Enabled = False
        Me.txtSerieDoc.Location = New System.Drawing.Point(600, 361)
        Me.txtSerieDoc.MaxLength = 12
        Me.txtSerieDoc.Multiline = True
        Me.txtSerieDoc.Name = "txtSerieDoc"
        Me.txtSerieDoc.Size = New System.Drawing.Size(136, 16)
        Me.txtSerieDoc.TabIndex = 161
        '
        'lblSerie
        '
        Me.lblSerie.Location = New System.Drawing.Point(530, 33)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(67, 15)
        Me.lblSerie.TabIndex = 168
        Me.lblSerie.Text = "Serie"
        '
        'lblUnid1
        '
        Me.lblUnid1.AutoSize = True
        Me.lblUnid1.Location = New System.Drawing.Point(1164, 87)
        Me.lblUnid1.Name = "lblUnid1"
        Me.lblUnid1.Size = New System.Drawing.Size(7, 13)
        Me.lblUnid1.TabIndex = 159
        '
        'lblUnid2
        '
        Me.lblUnid2.AutoSize = True
        Me.lblUnid2.Location = New System.Drawing.Point(-212, 58)
        Me.lblUnid2.Name = "lblUnid2"
        Me.lblUnid2.Size = New System.Drawing.Size(7, 13)
        Me.lblUnid2.TabIndex = 157
        '
        'lblUnid3
        '
        Me.lblUnid3.AutoSize = True
        Me.lblUnid3.Location = New System.Drawing.Point(350, 153)
        Me.lblUnid3.Name = "lblUnid3"
        Me.lblUnid3.Size = New System.Drawing.Size(7, 13)
        Me.lblUnid3.TabIndex = 69
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(801, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 13)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "Observaciones"
        '
        'txtObservDoc
        '
        Me.txtObservDoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtObservDoc.Location = New System.Drawing.Point(802, 31)
        Me.txtObservDoc.Multiline = True
        Me.txtObservDoc.Name = "txtObservDoc"
        Me.txtObservDoc.Size = New System.Drawing.Size(124, 25)
        Me.txtObservDoc.TabIndex = 71
        '
        'mktAlmacen
        '
        Me.mktAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.mktAlmacen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mktAlmacen.Enabled = False
        Me.mktAlmacen.Location = New System.Drawing.Point(903, 57)
        Me.mktAlmacen.Name = "mktAlmacen"
        Me.mktAlmacen.Size = New System.Drawing.Size(23, 14)
        Me.mktAlmacen.TabIndex = 156
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Panel7.Location = New System.Drawing.Point(2066, 159)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(893, 0)
        Me.Panel7.TabIndex = 48
        '
        'btnAlmacen
        '
        Me.btnAlmacen.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnAlmacen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAlmacen.Location = New System.Drawing.Point(740, 55)
        Me.btnAlmacen.Name = "btnAlmacen"
        Me.btnAlmacen.Size = New System.Drawing.Size(36, 19)
        Me.btnAlmacen.TabIndex = 164
        Me.btnAlmacen.Text = "F3"
        Me.btnAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAlmacen.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(472, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 154
        Me.Label5.Text = "* Almacén"
        '
        'TxtAlm
        '
        Me.TxtAlm.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAlm.Location = New System.Drawing.Point(1263, 237)
        Me.TxtAlm.Name = "TxtAlm"
        Me.TxtAlm.Size = New System.Drawing.Size(35, 14)
        Me.TxtAlm.TabIndex = 155
        '
        'dtpfechaMov
        '
        Me.dtpfechaMov.Enabled = False
        Me.dtpfechaMov.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpfechaMov.Location = New System.Drawing.Point(642, 6)
        Me.dtpfechaMov.Name = "dtpfechaMov"
        Me.dtpfechaMov.Size = New System.Drawing.Size(153, 21)
        Me.dtpfechaMov.TabIndex = 132
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Location = New System.Drawing.Point(-3109, 2680)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1322, 15)
        Me.Panel19.TabIndex = 158
        Me.Panel19.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3087, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "Costo"
        Me.Label21.Visible = False
        '
        'txtCosto
        '
        Me.txtCosto.BackColor = System.Drawing.SystemColors.Control
        Me.txtCosto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCosto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCosto.Enabled = False
        Me.txtCosto.Location = New System.Drawing.Point(2123, 328)
        Me.txtCosto.Name = "txtCosto"
        Me.txtCosto.Size = New System.Drawing.Size(803, 13)
        Me.txtCosto.TabIndex = 133
        Me.txtCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCosto.Visible = False
        '
        'txtCantRes
        '
        Me.txtCantRes.BackColor = System.Drawing.SystemColors.Control
        Me.txtCantRes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCantRes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantRes.Enabled = False
        Me.txtCantRes.Location = New System.Drawing.Point(12, 3)
        Me.txtCantRes.Name = "txtCantRes"
        Me.txtCantRes.Size = New System.Drawing.Size(198, 14)
        Me.txtCantRes.TabIndex = 133
        Me.txtCantRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Location = New System.Drawing.Point(473, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(3, 0)
        Me.Panel18.TabIndex = 159
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(855, 2070)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 28)
        Me.Label20.TabIndex = 70
        Me.Label20.Text = "Cantidad Restante"
        '
        'txtCantProd
        '
        Me.txtCantProd.BackColor = System.Drawing.SystemColors.Control
        Me.txtCantProd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCantProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCantProd.Enabled = False
        Me.txtCantProd.Location = New System.Drawing.Point(367, -50)
        Me.txtCantProd.Name = "txtCantProd"
        Me.txtCantProd.Size = New System.Drawing.Size(105, 13)
        Me.txtCantProd.TabIndex = 1
        Me.txtCantProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(-1634, 494)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 1)
        Me.Panel2.TabIndex = 160
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(-2291, 505)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 15)
        Me.Label19.TabIndex = 70
        Me.Label19.Text = "Cantidad a Producir"
        '
        'chkAgrupado
        '
        Me.chkAgrupado.Location = New System.Drawing.Point(4112, 3)
        Me.chkAgrupado.Name = "chkAgrupado"
        Me.chkAgrupado.Size = New System.Drawing.Size(98, 20)
        Me.chkAgrupado.TabIndex = 144
        Me.chkAgrupado.Text = "Agrupado"
        Me.chkAgrupado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkAgrupado.UseVisualStyleBackColor = True
        Me.chkAgrupado.Visible = False
        '
        'txtDescrip
        '
        Me.txtDescrip.BackColor = System.Drawing.SystemColors.Control
        Me.txtDescrip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDescrip.Enabled = False
        Me.txtDescrip.Location = New System.Drawing.Point(199, -50)
        Me.txtDescrip.Multiline = True
        Me.txtDescrip.Name = "txtDescrip"
        Me.txtDescrip.Size = New System.Drawing.Size(526, 9)
        Me.txtDescrip.TabIndex = 0
        '
        'txtSerie
        '
        Me.txtSerie.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerie.Location = New System.Drawing.Point(597, 100)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(23, 16)
        Me.txtSerie.TabIndex = 174
        Me.txtSerie.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(-2857, 171)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 148
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'CmbOrdPro
        '
        Me.CmbOrdPro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbOrdPro.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOrdPro.DisplayMember = "codigo"
        Me.CmbOrdPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOrdPro.FormattingEnabled = True
        Me.CmbOrdPro.Location = New System.Drawing.Point(738, 57)
        Me.CmbOrdPro.Name = "CmbOrdPro"
        Me.CmbOrdPro.Size = New System.Drawing.Size(185, 21)
        Me.CmbOrdPro.TabIndex = 1
        Me.CmbOrdPro.Visible = False
        '
        'txtOrdP
        '
        Me.txtOrdP.BackColor = System.Drawing.SystemColors.Control
        Me.txtOrdP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOrdP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOrdP.Location = New System.Drawing.Point(738, 15)
        Me.txtOrdP.MaxLength = 12
        Me.txtOrdP.Name = "txtOrdP"
        Me.txtOrdP.Size = New System.Drawing.Size(175, 13)
        Me.txtOrdP.TabIndex = 2
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
