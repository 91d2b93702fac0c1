' Holds the shared state of a form: helper objects, a not-yet-opened OLE DB connection, a byte
' flag per table, and a 30-row catalogue of table names with matching INSERT statement prefixes.
' Row i of sTablas pairs with element i of bOpcChk, so both arrays must keep the same length and
' order. The company path is read once, when the form is created. The constructor only builds the
' designer controls, and Dispose releases them before the base form.
Imports System.Security.AccessControl

Partial Public Class FrmUti02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each form instance creates its own helper objects as fields, so they exist before the
    ''' constructor body runs.
    ''' </summary>
    Dim ICLSConfiguraControl As New CLSConfiguraControl
    Dim ICLSdevuelveDts As New CLSdevuelveDts
    Dim iClsManttoTablas As New ClsManttoTablas
    Dim iRegistroAdminPaq As New RegistroAdminPaq
    ''' <summary>
    ''' Only declared, so it stays Nothing until some code assigns and opens a connection.
    ''' </summary>
    Dim ODBConnectionAdm As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' VB gives the upper bound, so this holds 30 entries, 0 to 29, one per row of sTablas.
    ''' </summary>
    Dim bOpcChk(29) As Byte
    ''' <summary>
    ''' Column 0 holds a table name and column 1 an INSERT prefix that ends at the open parenthesis,
    ''' so the caller must append the values and the closing ")". The moldes_maquina prefix lists no
    ''' columns, so its values must follow the table's own column order. Adding a table means adding
    ''' a row here and growing bOpcChk by one.
    ''' </summary>
    Dim sTablas(,) As String = {{"procesos", "INSERT INTO procesos(id_pross,clave,Nombre,V_inef,Merma,Cost_mo,Cost_gi,Ccosto,Tipo_proc,Gop, Secuencia)values("}, {"moldes", "INSERT INTO moldes(id_molde,Cve_molde,nombre,n_cav,codigo_m,integrador,estado,proceso,Tcambiom,observacio,propiedad) VALUES ("}, {"maquinas", "INSERT INTO maquinas (clave,nombre,estado,consumo_kw,precio_kw,linea) VALUES ("},
        {"tblturnos", "INSERT INTO tblturnos (idturno,Nombregrup,Diacomplet,TurnoDiari,Horaini,Diaadi,TurnoAdi,Horat1,Horat2,Horat3,Horat4,Horat5,Horat6,Horat7,Horat8,Horat9,Horat10,Horat11,Horat12,Horat13,Horat14,Horat15,Horat16,Horat17,Horat18,Horat19,Horat20,Horat21,Horat22,Horat23,Horat24)values("},
        {"grupos", "INSERT INTO grupos (clave,Idturno,Proceso,Maquina) VALUES ("},
        {"cat_sustitutos", "INSERT INTO cat_sustitutos(cidprodu01,cidprodu02,cidprodu03,factor) VALUES ("},
        {"UNIDAD_CONVERSION", "INSERT INTO UNIDAD_CONVERSION (ident,CIDPRODU01,CODIGOP,NOMBREP,UENOM,UANOM,FACTCONV,UIDESTRUC,UIDADMIN) VALUES ("},
         {"tbloperarios", "INSERT INTO tbloperarios(idoperario,codoper,nomoper)values("},
        {"tblactividades", "INSERT INTO tblactividades(idactivid,codactiv,nomactiv,costactiv,minactiv,tipo_act,idProce)values("},
        {"tblasignacion", "INSERT INTO tblasignacion(idasig,idmolde,idactivida,secuencia,costo)values("},
           {"dias_no_laborales", "INSERT INTO dias_no_laborales(fecha,turno,concepto,maquina,idtblconce,idtblturno) VALUES ("},
           {"LISTA_v2", "INSERT INTO LISTA_v2 (CIDCLIEN01,CIDPRODU01,descuento,FECHA_MOD,CLIENTEPRO,CARTA_A,REVISION,FECHA_CA,MICROBIO,FLUORINADO,DOLARES,TIPOCAMBIO) VALUES("},
    {"cat_unidades", "INSERT INTO cat_unidades(Unidad,Nombre,Placas,Nocircula,Estado)Values("}, {"Estruc_Producto", "INSERT INTO Estruc_Producto (padre,codigo,producto,idprodu01,id_molde,nombre,lineas,rh,comp_mt,unidad,cantidad,proceso,n_optimo,peso_u,peso_c,rango,RetirarMP) VALUES("},
    {"tblcostosetks", "INSERT INTO tblcostosetks(idcostoe,Cidprodu01,Fechacos,costo,idmoneda)VALUES("},
    {"moldes_maquina", "INSERT INTO moldes_maquina VALUES ("}, {"sustitucionmulti", "INSERT INTO sustitucionmulti(idmulti,idprodp,idprodh)VALUES("},
    {"subproducto", "INSERT INTO subproducto(idsubpro,idprodpadr,costo,tipocosto,afectar,factor,activar) VALUES("},
    {"tblConceptos_Improductivos", "INSERT INTO tblConceptos_Improductivos(id,codigo,nombre,id_depto) VALUES("}, {"tblDepartamentos", "INSERT INTO tblDepartamentos(id,codigo,nombre,responsab) VALUES("},
    {"tblfactorServ", "INSERT INTO tblfactorServ(idfactor,idservicio,idprodu01,factor) VALUES("}, {"tblFormulas", "INSERT INTO tblFormulas(idformula,idnomform,formula) VALUES("},
    {"tblgextras", "INSERT INTO tblgextras(idgtoext,codgtoext,nomgtoext,iunigtoext,tipogasto,ctacargo,ctaabono) VALUES("},
    {"tblEtiqueta", "INSERT INTO tblEtiqueta (id,col1,col2,col3,col4,col5,col6,col7,col8,col9,col10,col11,archivo,alto,tipo,descrip,abrevia) VALUES("},
    {"tblcalendario", "INSERT INTO tblcalendario (id,numsemana,diaini,diafin,anio,estado) VALUES("},
    {"tbl00001tk", "INSERT INTO tbl00001tk (iduser,paterno,materno,nombre,clave,totalopc,acceso,autoproces,email,clavec,servsmtp,puerto,seguridad,seg,depto_req) VALUES("},
     {"tblaccesostks", "INSERT INTO tblaccesostks(idcon,iduser,idacceso,operacion,edoitem) VALUES("},
    {"tksmenu", "INSERT INTO tksmenu(idmenu,nombrem,edom,idc,idmop,nameform,image,nomm,estado) VALUES("},
     {"tblconfiguraciontk", "INSERT INTO tblconfiguraciontk(ident,valor,descrip,validar,ctipodoc) VALUES("}, {"tblconceptostk", "INSERT INTO tblconceptostk(ident,clave,descrip,depto,ctipodoc,valida) VALUES("}}
    ''' <summary>
    ''' Read once when the instance is built, so a later change to FrmPrincipal.PRutaEmpresa does
    ''' not reach an already open form.
    ''' </summary>
    Dim rutaActual As String = FrmPrincipal.PRutaEmpresa

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the debugger from stepping into this designer-style cleanup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose, not on the finalizer
            ' path, and only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
