Partial Class FrmGen08
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        xdrrzwwia.xjdslnili()
        Me.components = New System.ComponentModel.Container()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.picMensajes = New System.Windows.Forms.PictureBox()
        Me.lblMensajes = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.tstMenu = New System.Windows.Forms.ToolStrip()
        Me.tstGuardar = New System.Windows.Forms.ToolStripButton()
        Me.tstEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstSalir = New System.Windows.Forms.ToolStripButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.cmseliminar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ERTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.tbpPermisoa = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grb08 = New System.Windows.Forms.GroupBox()
        Me.dgvPedidos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cSel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ptbOpc8 = New System.Windows.Forms.PictureBox()
        Me.grb09 = New System.Windows.Forms.GroupBox()
        Me.dgvEntregas = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ptbOpc9 = New System.Windows.Forms.PictureBox()
        Me.grb10 = New System.Windows.Forms.GroupBox()
        Me.dgvConsumos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ptbOpc10 = New System.Windows.Forms.PictureBox()
        Me.grb11 = New System.Windows.Forms.GroupBox()
        Me.dgvDevoluciones = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ptbOpc11 = New System.Windows.Forms.PictureBox()
        Me.grb12 = New System.Windows.Forms.GroupBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.txtDesAlmSal = New System.Windows.Forms.TextBox()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.txtCodAlmSal = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.txtDesConcepSal = New System.Windows.Forms.TextBox()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.txtCodConcepSal = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.txtDesAlmEnt = New System.Windows.Forms.TextBox()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txtCodAlmEnt = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.txtDesConcepEnt = New System.Windows.Forms.TextBox()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtCodConcepEnt = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.ptbOpc12 = New System.Windows.Forms.PictureBox()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.chkActPermisos = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.txtDesUser = New System.Windows.Forms.TextBox()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.btnUsuario = New System.Windows.Forms.Button()
        Me.txtCodUser = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tbpGenerales = New System.Windows.Forms.TabPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.chkCompras = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtIdEmpresa = New System.Windows.Forms.TextBox()
        Me.dgvCatGDNLaborales = New System.Windows.Forms.DataGridView()
        Me.DNclave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DNdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DNident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCatGenerales = New System.Windows.Forms.DataGridView()
        Me.Gclave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpTesoreria = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvCatTesoreria = New System.Windows.Forms.DataGridView()
        Me.Tdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tdepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpAlmacenes = New System.Windows.Forms.TabPage()
        Me.btnConcepto = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtAlm = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.chkListaMat = New System.Windows.Forms.CheckBox()
        Me.chkAlmEstruc = New System.Windows.Forms.CheckBox()
        Me.chkEntradaLotesCompletos = New System.Windows.Forms.CheckBox()
        Me.chkAlmAdmon = New System.Windows.Forms.CheckBox()
        Me.chkFechaMov = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtTiempoTolerancia = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkFacEmpaque = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dgvCatAlmacenes = New System.Windows.Forms.DataGridView()
        Me.Adescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aclave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCatAConcep = New System.Windows.Forms.DataGridView()
        Me.ACdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACselec = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tbpIngenieria = New System.Windows.Forms.TabPage()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.chkMermaEstr = New System.Windows.Forms.CheckBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.chkFormulas = New System.Windows.Forms.CheckBox()
        Me.chkNombreEstruc = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.chkLoteProd = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblTexto = New System.Windows.Forms.Label()
        Me.chkDecimalProd = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkRangoDesv = New System.Windows.Forms.CheckBox()
        Me.nuddecimales = New System.Windows.Forms.NumericUpDown()
        Me.lbldecimal = New System.Windows.Forms.Label()
        Me.chkCartaAprob = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkEstructura = New System.Windows.Forms.CheckBox()
        Me.dgvCatIngenieria = New System.Windows.Forms.DataGridView()
        Me.Iclave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Idescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelec1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cSelec2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCatIMoldes = New System.Windows.Forms.DataGridView()
        Me.IMclave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpPlaneacion = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnF3CA = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnF3CS = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtNCS = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.txtCS = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.chkObligarDiasLT = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtDiasLT = New System.Windows.Forms.TextBox()
        Me.dgvCatPlaneacion = New System.Windows.Forms.DataGridView()
        Me.Pdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.txtFinLinea = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.txtIniLinea = New System.Windows.Forms.TextBox()
        Me.tbpVentas = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.rdbTekno = New System.Windows.Forms.RadioButton()
        Me.rdbAdmin = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkOrdenCompra = New System.Windows.Forms.CheckBox()
        Me.chkValStock = New System.Windows.Forms.CheckBox()
        Me.dgvCatVCierreP = New System.Windows.Forms.DataGridView()
        Me.VCPdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VCPident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VCPdepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCatVentas = New System.Windows.Forms.DataGridView()
        Me.Vdescrip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vident = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vdepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpFuncionalidad = New System.Windows.Forms.TabPage()
        Me.stackPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grb01 = New System.Windows.Forms.GroupBox()
        Me.btnMp = New System.Windows.Forms.Button()
        Me.rdbEstruMisProd = New System.Windows.Forms.RadioButton()
        Me.rdbEstruDifProd = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ptbOpc1 = New System.Windows.Forms.PictureBox()
        Me.grb02 = New System.Windows.Forms.GroupBox()
        Me.rdbOrdProd = New System.Windows.Forms.RadioButton()
        Me.rdbPedido = New System.Windows.Forms.RadioButton()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ptbOpc2 = New System.Windows.Forms.PictureBox()
        Me.grb03 = New System.Windows.Forms.GroupBox()
        Me.pnlSeries = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvSeries = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.rdbEntTotal = New System.Windows.Forms.RadioButton()
        Me.rdbAutomatico = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbOpc3 = New System.Windows.Forms.RadioButton()
        Me.rdbOpc2 = New System.Windows.Forms.RadioButton()
        Me.rdbOpc1 = New System.Windows.Forms.RadioButton()
        Me.rdbManual = New System.Windows.Forms.RadioButton()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ptbOpc3 = New System.Windows.Forms.PictureBox()
        Me.grb04 = New System.Windows.Forms.GroupBox()
        Me.rdbSinPlaneacion = New System.Windows.Forms.RadioButton()
        Me.rdbConPlaneacion = New System.Windows.Forms.RadioButton()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ptbOpc4 = New System.Windows.Forms.PictureBox()
        Me.grb05 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.dgvValorClasif = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdValorClas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSelecion = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cValSelec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rdbClasif6 = New System.Windows.Forms.RadioButton()
        Me.rdbClasif5 = New System.Windows.Forms.RadioButton()
        Me.rdbClasif4 = New System.Windows.Forms.RadioButton()
        Me.rdbClasif3 = New System.Windows.Forms.RadioButton()
        Me.rdbClasif2 = New System.Windows.Forms.RadioButton()
        Me.rdbClasif1 = New System.Windows.Forms.RadioButton()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.chkCierreCosto = New System.Windows.Forms.CheckBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ptbOpc5 = New System.Windows.Forms.PictureBox()
        Me.grb06 = New System.Windows.Forms.GroupBox()
        Me.chkAnexo20 = New System.Windows.Forms.CheckBox()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ptbOpc6 = New System.Windows.Forms.PictureBox()
        Me.grb07 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.txtPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.txtDiaExpira = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtComidaJue = New System.Windows.Forms.TextBox()
        Me.txtComidaDom = New System.Windows.Forms.TextBox()
        Me.txtComidaMir = New System.Windows.Forms.TextBox()
        Me.txtComidaSab = New System.Windows.Forms.TextBox()
        Me.txtComidaMar = New System.Windows.Forms.TextBox()
        Me.txtComidaVir = New System.Windows.Forms.TextBox()
        Me.txtComidaLun = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtJornadaJue = New System.Windows.Forms.TextBox()
        Me.txtJornadaDom = New System.Windows.Forms.TextBox()
        Me.txtJornadaMir = New System.Windows.Forms.TextBox()
        Me.txtJornadaSab = New System.Windows.Forms.TextBox()
        Me.txtJornadaMar = New System.Windows.Forms.TextBox()
        Me.txtJornadaVir = New System.Windows.Forms.TextBox()
        Me.txtJornadaLun = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.TxtUltFolCupones = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.TxtFolCupones = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ptbOpc7 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgvUsuarios = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.iduser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.chkPedido = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.chkEstrucMismoProd = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pnlMsg.SuspendLayout()
        CType(Me.picMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.tstMenu.SuspendLayout()
        Me.cmseliminar.SuspendLayout()
        Me.tbpPermisoa.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.grb08.SuspendLayout()
        CType(Me.dgvPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel45.SuspendLayout()
        CType(Me.ptbOpc8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb09.SuspendLayout()
        CType(Me.dgvEntregas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel46.SuspendLayout()
        CType(Me.ptbOpc9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb10.SuspendLayout()
        CType(Me.dgvConsumos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel49.SuspendLayout()
        CType(Me.ptbOpc10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb11.SuspendLayout()
        CType(Me.dgvDevoluciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel47.SuspendLayout()
        CType(Me.ptbOpc11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb12.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel59.SuspendLayout()
        CType(Me.ptbOpc12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.tbpGenerales.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.dgvCatGDNLaborales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCatGenerales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpTesoreria.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvCatTesoreria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAlmacenes.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.dgvCatAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCatAConcep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpIngenieria.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.nuddecimales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCatIngenieria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCatIMoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPlaneacion.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel17.SuspendLayout()
        CType(Me.dgvCatPlaneacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.tbpVentas.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.dgvCatVCierreP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCatVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpFuncionalidad.SuspendLayout()
        Me.stackPanel1.SuspendLayout()
        Me.grb01.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.ptbOpc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb02.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.ptbOpc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb03.SuspendLayout()
        Me.pnlSeries.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.ptbOpc3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb04.SuspendLayout()
        Me.Panel33.SuspendLayout()
        CType(Me.ptbOpc4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb05.SuspendLayout()
        CType(Me.dgvValorClasif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.ptbOpc5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb06.SuspendLayout()
        Me.Panel37.SuspendLayout()
        CType(Me.ptbOpc6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb07.SuspendLayout()
        Me.Panel38.SuspendLayout()
        CType(Me.ptbOpc7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel53.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMsg
        '
        Me.pnlMsg.BackColor = System.Drawing.Color.Transparent
        Me.pnlMsg.BackgroundImage = My.Resources.Resources.BarraI
        Me.pnlMsg.BackgroundImageLayout = CType(gbyhyfvfp.jqasqtees(775117606), System.Windows.Forms.ImageLayout)
        Me.pnlMsg.Controls.Add(Me.picMensajes)
        Me.pnlMsg.Controls.Add(Me.lblMensajes)
        Me.pnlMsg.Location = New System.Drawing.Point(ojdzsvdcz.aysxhdxrt(-364870841), whzzjuxqg.lwqakojyc(-218803917))
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Size = New System.Drawing.Size(fjcgwoszf.fhuxbfaga(1870380107), gegohrhmu.tqzpdwrxj(658301697))
        Me.pnlMsg.TabIndex = kyvptfofd.tufzcbkyg(-615357149)
        '
        'picMensajes
        '
        Me.picMensajes.BackColor = System.Drawing.Color.Transparent
        Me.picMensajes.Image = My.Resources.Resources.Info
        Me.picMensajes.Location = New System.Drawing.Point(fdyzikats.vadcbgeup(728661820), tqgeethxt.qmoqubggu(-773507900))
        Me.picMensajes.Name = "picMensajes"
        Me.picMensajes.Size = New System.Drawing.Size(rgbzdlglu.wqeawviae(1008511742), gwppfjxyr.bnuzfsvbs(378191712))
        Me.picMensajes.TabIndex = zjnvdvwuc.vmvadbgzz(-1627186052)
        Me.picMensajes.TabStop = zdvtejamj.aswkjhhaf(1992141293) <> 0
        '
        'lblMensajes
        '
        Me.lblMensajes.AutoSize = lbjcdxwky.iojbmeisp(-1359512725) <> 0
        Me.lblMensajes.BackColor = System.Drawing.Color.Transparent
        Me.lblMensajes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType(htxtbqrpb.xomkorlwh(-727166064), System.Drawing.FontStyle), CType(chcismzbv.cvghyngyd(-165766706), System.Drawing.GraphicsUnit), CType(mgpbjmkqz.sbcmgpbyn(985642727), Byte))
        Me.lblMensajes.ForeColor = System.Drawing.Color.FromArgb(snrktospe.hfrhdpcnj(688728761), lbjcdxwky.iojbmeisp(-1359512820), aqvmbadwl.ulihbavez(-424346092))
        Me.lblMensajes.Location = New System.Drawing.Point(qkwryqitl.qfczaleax(-774704056), twphkqrjj.ufsijbety(-1842954725))
        Me.lblMensajes.Name = "lblMensajes"
        Me.lblMensajes.Size = New System.Drawing.Size(hkyczvsil.oszobgsjq(-663923362), vzctcqygi.fbswqwork(-1024661547))
        Me.lblMensajes.TabIndex = meryshpus.qtgevcvhy(-1968411741)
        Me.lblMensajes.Text = "a"
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoSize = aqvmbadwl.ulihbavez(-424346101) <> 0
        Me.pnlMenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMenu.BackgroundImage = My.Resources.Resources.BarraM
        Me.pnlMenu.BackgroundImageLayout = CType(lickqikkb.rxjojqfgm(2058735782), System.Windows.Forms.ImageLayout)
        Me.pnlMenu.Controls.Add(Me.tstMenu)
        Me.pnlMenu.Location = New System.Drawing.Point(imrakrpmo.qvtpewkse(1127107971), kyvptfofd.tufzcbkyg(-615357108))
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(eiucgrdqk.bsdepmzwn(-2137019594), ypfozjagq.zxqudsvis(-1141490503))
        Me.pnlMenu.TabIndex = idpfxozoa.teazfctbz(2077938083)
        '
        'tstMenu
        '
        Me.tstMenu.BackColor = System.Drawing.Color.Transparent
        Me.tstMenu.BackgroundImageLayout = CType(xdgeowhfl.jkaqnveft(-1705517156), System.Windows.Forms.ImageLayout)
        Me.tstMenu.GripStyle = CType(cgtelwjhp.ztopjsrwa(1654687004), System.Windows.Forms.ToolStripGripStyle)
        Me.tstMenu.ImageScalingSize = New System.Drawing.Size(ygtlissva.coetgspau(1334230657), snrktospe.hfrhdpcnj(688728984))
        Me.tstMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstGuardar, Me.tstEliminar, Me.ToolStripSeparator6, Me.tstSalir})
        Me.tstMenu.Location = New System.Drawing.Point(cyztmlkwi.rhjtxcryb(-467027499), iagzqmkzi.inkcqwfpq(-121535634))
        Me.tstMenu.Name = "tstMenu"
        Me.tstMenu.Padding = New System.Windows.Forms.Padding(zooulscnu.oxlrripkr(1436242998), uuwxrmrjp.xduvcsgqn(-1015850291), eadcctgxl.beseeeywc(709271395), htxtbqrpb.xomkorlwh(-727165971))
        Me.tstMenu.Size = New System.Drawing.Size(xeyntlekc.xidvhabkp(300797888), hehpvyadq.tdtsddlfc(-266541910))
        Me.tstMenu.TabIndex = laqfajaig.wxeacymuk(-1240635961)
        Me.tstMenu.TabStop = CBool(ygtlissva.coetgspau(1334230626))
        Me.tstMenu.Text = "ToolStrip1"
        '
        'tstGuardar
        '
        Me.tstGuardar.Image = My.Resources.Resources.guardar1
        Me.tstGuardar.ImageAlign = CType(iraoqpexb.qhuvonmxn(-1885195402), System.Drawing.ContentAlignment)
        Me.tstGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstGuardar.Name = "tstGuardar"
        Me.tstGuardar.Size = New System.Drawing.Size(zrdelbchs.xemmqopiq(765856744), lofnaqyri.wzbkwtuov(-1770518983))
        Me.tstGuardar.Text = "Guardar"
        Me.tstGuardar.TextAlign = CType(zncolakzc.uyxyshhda(-2086211963), System.Drawing.ContentAlignment)
        Me.tstGuardar.TextImageRelation = CType(lkuufbgcw.rkqvqqfqq(1347181870), System.Windows.Forms.TextImageRelation)
        '
        'tstEliminar
        '
        Me.tstEliminar.Image = My.Resources.Resources.eliminar2
        Me.tstEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstEliminar.Name = "tstEliminar"
        Me.tstEliminar.Size = New System.Drawing.Size(meryshpus.qtgevcvhy(-1968411705), hkyczvsil.oszobgsjq(-663923336))
        Me.tstEliminar.Text = "Eliminar"
        Me.tstEliminar.TextImageRelation = CType(vsabessao.pinbhzjnx(-662823094), System.Windows.Forms.TextImageRelation)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(zncolakzc.uyxyshhda(-2086212469), chcismzbv.cvghyngyd(-165766723))
        '
        'tstSalir
        '
        Me.tstSalir.Image = My.Resources.Resources.salir
        Me.tstSalir.ImageAlign = CType(lickqikkb.rxjojqfgm(2058735783), System.Drawing.ContentAlignment)
        Me.tstSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstSalir.Name = "tstSalir"
        Me.tstSalir.Size = New System.Drawing.Size(fjcgwoszf.fhuxbfaga(1870152399), jxsdbyehp.ogsokovqt(-1011542960))
        Me.tstSalir.Text = "Salir"
        Me.tstSalir.TextAlign = CType(dubiwluin.ptufntlqk(-655808265), System.Drawing.ContentAlignment)
        Me.tstSalir.TextImageRelation = CType(ygtlissva.coetgspau(1334230626), System.Windows.Forms.TextImageRelation)
        '
        'cmseliminar
        '
        Me.cmseliminar.ImageScalingSize = New System.Drawing.Size(fjcgwoszf.fhuxbfaga(1870152383), aqvmbadwl.ulihbavez(-424346056))
        Me.cmseliminar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ERTSMI})
        Me.cmseliminar.Name = "ContextMenuStrip1"
        Me.cmseliminar.Size = New System.Drawing.Size(hkyczvsil.oszobgsjq(-663923227), wzzyrgmmz.evoggrnms(961732650))
        '
        'ERTSMI
        '
        Me.ERTSMI.Image = My.Resources.Resources.cross
        Me.ERTSMI.Name = "ERTSMI"
        Me.ERTSMI.Size = New System.Drawing.Size(vpnvhxyjy.xgigdsezk(989559614), lickqikkb.rxjojqfgm(2058735759))
        Me.ERTSMI.Text = "Eliminar Registro"
        '
        'Label20
        '
        Me.Label20.AutoSize = npzudocoz.xugfvkhlc(-193033078) <> 0
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(eadcctgxl.beseeeywc(709271406), htxtbqrpb.xomkorlwh(-727166581))
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(vsabessao.pinbhzjnx(-662823854), rgevveyxo.nnodjwwnm(971234963))
        Me.Label20.TabIndex = qrbkhswxc.nnvkfffoj(981906638)
        Me.Label20.Text = "* Seleccione un registro y de clic derecho para eliminar"
        Me.Label20.Visible = gegohrhmu.tqzpdwrxj(658301753) <> 0
        '
        'Label6
        '
        Me.Label6.AutoSize = ztlgmfqzt.dadjpqgpa(1470719727) <> 0
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(vpnvhxyjy.xgigdsezk(989559384), System.Drawing.FontStyle), CType(shbqzqosw.ftfwgcxdk(1980270554), System.Drawing.GraphicsUnit), CType(pytdnaxrh.bstagbpio(-415996009), Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(idpfxozoa.teazfctbz(2077938077), imrakrpmo.qvtpewkse(1127107983))
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(vwegasvoz.mtpjuzpck(562154348), hehpvyadq.tdtsddlfc(-266541951))
        Me.Label6.TabIndex = nmfwefmoy.jcuryqrdg(1869483414)
        Me.Label6.Text = "Catálogo de Estado de Pedidos"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = CType(ztlgmfqzt.dadjpqgpa(1470719742), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = rykqojrez.hpftnsmwm(259892292)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = CType(idpfxozoa.teazfctbz(2077938051), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn1.SortMode = CType(rgbzdlglu.wqeawviae(1008511638), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = uigeejoyx.kcujcruas(1693078340)
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = iazawbref.rmfciayff(912553193) <> 0
        Me.DataGridViewTextBoxColumn2.Visible = myugogojf.cjsbwnqxs(160376492) <> 0
        Me.DataGridViewTextBoxColumn2.Width = wzzyrgmmz.evoggrnms(961732683)
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "depto"
        Me.DataGridViewTextBoxColumn3.HeaderText = "depto"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = zrdelbchs.xemmqopiq(765856697)
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = bmmibyune.klwsjprpb(-1491481980) <> 0
        Me.DataGridViewTextBoxColumn3.Width = qqmdtofun.vvtcmzazb(-1847869795)
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = CType(zdvtejamj.aswkjhhaf(1992141309), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = cyztmlkwi.rhjtxcryb(-467027501)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = CType(zooihptfx.jfavazaqv(-1682431637), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn4.SortMode = CType(vsabessao.pinbhzjnx(-662823091), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = kmfnqqauy.edkuklpgq(-1412999711)
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = dubiwluin.ptufntlqk(-655807756) <> 0
        Me.DataGridViewTextBoxColumn5.Visible = gbyhyfvfp.jqasqtees(775117625) <> 0
        Me.DataGridViewTextBoxColumn5.Width = lickqikkb.rxjojqfgm(2058736424)
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "depto"
        Me.DataGridViewTextBoxColumn6.HeaderText = "depto"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = aqvmbadwl.ulihbavez(-424346098)
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = zrdelbchs.xemmqopiq(765856675) <> 0
        Me.DataGridViewTextBoxColumn6.Width = aijtxtbxh.ggrulbyao(655310793)
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = CType(xeyntlekc.xidvhabkp(300797520), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = idpfxozoa.teazfctbz(2077938055)
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = CType(fkcuyphid.iqrplkqgt(-1887091264), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn7.SortMode = CType(idpfxozoa.teazfctbz(2077938049), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = zncolakzc.uyxyshhda(-2086212469)
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = zdvtejamj.aswkjhhaf(1992141290) <> 0
        Me.DataGridViewTextBoxColumn8.Visible = wzzyrgmmz.evoggrnms(961733068) <> 0
        Me.DataGridViewTextBoxColumn8.Width = rgevveyxo.nnodjwwnm(971235075)
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "clave"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Clave"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = gbyhyfvfp.jqasqtees(775117603)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Resizable = CType(nmsvoutmz.mpcauaset(1225169965), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn9.SortMode = CType(mgpbjmkqz.sbcmgpbyn(985642727), System.Windows.Forms.DataGridViewColumnSortMode)
        Me.DataGridViewTextBoxColumn9.Width = eadcctgxl.beseeeywc(709271543)
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = CType(unkpijqta.azncfocmn(-2118915533), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = hkyczvsil.oszobgsjq(-663923381)
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Resizable = CType(idpfxozoa.teazfctbz(2077938051), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn10.SortMode = CType(pytdnaxrh.bstagbpio(-415996009), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = lickqikkb.rxjojqfgm(2058735779)
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = rykqojrez.hpftnsmwm(259892289) <> 0
        Me.DataGridViewTextBoxColumn11.Visible = kyvptfofd.tufzcbkyg(-615357106) <> 0
        Me.DataGridViewTextBoxColumn11.Width = trogghziu.vivbivcuf(881752156)
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = CType(usyfqvtun.hjcfynouq(1615621687), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "clave"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = usyfqvtun.hjcfynouq(1615621633)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Resizable = CType(kmfnqqauy.edkuklpgq(-1412999707), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn12.SortMode = CType(lofnaqyri.wzbkwtuov(-1770518836), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn13.HeaderText = "descrip"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = ytsgujnjf.iwhuxvmyb(2139484858)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = laqfajaig.wxeacymuk(-1240635965) <> 0
        Me.DataGridViewTextBoxColumn13.Visible = ishhkkcaz.lhltnukbr(1728244671) <> 0
        Me.DataGridViewTextBoxColumn13.Width = meryshpus.qtgevcvhy(-1968411805)
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn14.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = lbjcdxwky.iojbmeisp(-1359512720)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = yptghjfhg.cayauceqa(-925947274) <> 0
        Me.DataGridViewTextBoxColumn14.Visible = nmsvoutmz.mpcauaset(1225169967) <> 0
        Me.DataGridViewTextBoxColumn14.Width = zzaljqypb.zoqjpvjea(1750319393)
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = CType(nmfwefmoy.jcuryqrdg(1869483399), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = iazawbref.rmfciayff(912553188)
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = tqgeethxt.qmoqubggu(-773507876) <> 0
        Me.DataGridViewTextBoxColumn15.Resizable = CType(iupgjntqt.jefbrghqi(-81437808), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn15.SortMode = CType(vwegasvoz.mtpjuzpck(562154403), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "clave"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Clave"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = wzzyrgmmz.evoggrnms(961733058)
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = rgevveyxo.nnodjwwnm(971234951) <> 0
        Me.DataGridViewTextBoxColumn16.Visible = iraoqpexb.qhuvonmxn(-1885195404) <> 0
        Me.DataGridViewTextBoxColumn16.Width = nmsvoutmz.mpcauaset(1225170241)
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn17.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = ykcndzuzj.kudzhoibe(1379054388)
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = gwcxaoohe.uspwrozcm(-1767657657) <> 0
        Me.DataGridViewTextBoxColumn17.Visible = pytdnaxrh.bstagbpio(-415996009) <> 0
        Me.DataGridViewTextBoxColumn17.Width = dmqjuzmzl.fcgpgfnpb(-400113262)
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = CType(dmqjuzmzl.fcgpgfnpb(-400113119), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = zrdelbchs.xemmqopiq(765856697)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Resizable = CType(kmfnqqauy.edkuklpgq(-1412999707), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn18.SortMode = CType(lbjcdxwky.iojbmeisp(-1359512726), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = CType(nmfwefmoy.jcuryqrdg(1869483399), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "descrip"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = zzaljqypb.zoqjpvjea(1750319272)
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Resizable = CType(pytdnaxrh.bstagbpio(-415996015), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn19.SortMode = CType(laqfajaig.wxeacymuk(-1240635966), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "ident"
        Me.DataGridViewTextBoxColumn20.HeaderText = "ident"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = fdyzikats.vadcbgeup(728661821)
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = vzctcqygi.fbswqwork(-1024661596) <> 0
        Me.DataGridViewTextBoxColumn20.Visible = eadcctgxl.beseeeywc(709271397) <> 0
        Me.DataGridViewTextBoxColumn20.Width = wzzyrgmmz.evoggrnms(961732683)
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "depto"
        Me.DataGridViewTextBoxColumn21.HeaderText = "depto"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = snrktospe.hfrhdpcnj(688729014)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = gbyhyfvfp.jqasqtees(775117625) <> 0
        Me.DataGridViewTextBoxColumn21.Width = eadcctgxl.beseeeywc(709271526)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
