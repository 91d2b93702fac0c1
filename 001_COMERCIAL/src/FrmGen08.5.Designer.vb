Partial Class FrmGen08
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGen08))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCatVentas.SelectionMode = CType(wsetlokwc.ycevuwuzx(-1408418037), System.Windows.Forms.DataGridViewSelectionMode)
        Me.dgvCatVentas.Size = New System.Drawing.Size(whzzjuxqg.lwqakojyc(-218804026), kmfnqqauy.edkuklpgq(-1413002733))
        Me.dgvCatVentas.StandardTab = zncolakzc.uyxyshhda(-2086212474) <> 0
        Me.dgvCatVentas.TabIndex = htxtbqrpb.xomkorlwh(-727166064)
        Me.Vdescrip.AutoSizeMode = CType(lbjcdxwky.iojbmeisp(-1359512710), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.Vdescrip.DataPropertyName = "descrip"
        Me.Vdescrip.HeaderText = "Descripción"
        Me.Vdescrip.MinimumWidth = ojdzsvdcz.aysxhdxrt(-364870821)
        Me.Vdescrip.Name = "Vdescrip"
        Me.Vdescrip.Resizable = CType(fkcuyphid.iqrplkqgt(-1887091264), System.Windows.Forms.DataGridViewTriState)
        Me.Vdescrip.SortMode = CType(zdvtejamj.aswkjhhaf(1992141293), System.Windows.Forms.DataGridViewColumnSortMode)
        Me.Vident.DataPropertyName = "ident"
        Me.Vident.HeaderText = "ident"
        Me.Vident.MinimumWidth = rgbzdlglu.wqeawviae(1008511724)
        Me.Vident.Name = "Vident"
        Me.Vident.ReadOnly = unkpijqta.azncfocmn(-2118915584) <> 0
        Me.Vident.Visible = whzzjuxqg.lwqakojyc(-218803893) <> 0
        Me.Vident.Width = gwppfjxyr.bnuzfsvbs(378191821)
        Me.Vdepto.DataPropertyName = "depto"
        Me.Vdepto.HeaderText = "depto"
        Me.Vdepto.MinimumWidth = zooulscnu.oxlrripkr(1436242988)
        Me.Vdepto.Name = "Vdepto"
        Me.Vdepto.Visible = shbqzqosw.ftfwgcxdk(1980270559) <> 0
        Me.Vdepto.Width = zjnvdvwuc.vmvadbgzz(-1627186158)
        Me.tbpFuncionalidad.Controls.Add(Me.stackPanel1)
        Me.tbpFuncionalidad.Controls.Add(Me.Panel29)
        Me.tbpFuncionalidad.Location = New System.Drawing.Point(zooihptfx.jfavazaqv(-1682431635), agkdwgdrj.bbllbjhff(536728220))
        Me.tbpFuncionalidad.Name = "tbpFuncionalidad"
        Me.tbpFuncionalidad.Padding = New System.Windows.Forms.Padding(lickqikkb.rxjojqfgm(2058735782))
        Me.tbpFuncionalidad.Size = New System.Drawing.Size(npzudocoz.xugfvkhlc(-193032321), gwcxaoohe.uspwrozcm(-1767658279))
        Me.tbpFuncionalidad.TabIndex = hndugjphd.qtecqtrso(13660304)
        Me.tbpFuncionalidad.Text = "Funcionalidad"
        Me.tbpFuncionalidad.UseVisualStyleBackColor = pxwutykyn.nqxfypvdc(556215393) <> 0
        '
        'stackPanel1
        '
        Me.stackPanel1.Anchor = CType(qqmdtofun.vvtcmzazb(-1847870161), System.Windows.Forms.AnchorStyles)
        Me.stackPanel1.AutoScroll = vymebawbs.tfeshxlni(677336986) <> 0
        Me.stackPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.stackPanel1.BorderStyle = CType(rytkzkahk.kzbkicogf(1200557374), System.Windows.Forms.BorderStyle)
        Me.stackPanel1.Controls.Add(Me.grb01)
        Me.stackPanel1.Controls.Add(Me.grb02)
        Me.stackPanel1.Controls.Add(Me.grb03)
        Me.stackPanel1.Controls.Add(Me.grb04)
        Me.stackPanel1.Controls.Add(Me.grb05)
        Me.stackPanel1.Controls.Add(Me.grb06)
        Me.stackPanel1.Controls.Add(Me.grb07)
        Me.stackPanel1.Controls.Add(Me.GroupBox3)
        Me.stackPanel1.Location = New System.Drawing.Point(ygtlissva.coetgspau(1334230639), gegohrhmu.tqzpdwrxj(658301756))
        Me.stackPanel1.Name = "stackPanel1"
        Me.stackPanel1.Size = New System.Drawing.Size(enyrqfxnx.wtdszdmay(-1530032921), fdyzikats.vadcbgeup(728661585))
        Me.stackPanel1.TabIndex = vpnvhxyjy.xgigdsezk(989559452)
        '
        'grb01
        '
        Me.grb01.Controls.Add(Me.btnMp)
        Me.grb01.Controls.Add(Me.rdbEstruMisProd)
        Me.grb01.Controls.Add(Me.rdbEstruDifProd)
        Me.grb01.Controls.Add(Me.Panel30)
        Me.grb01.Location = New System.Drawing.Point(iazawbref.rmfciayff(912553191), usyfqvtun.hjcfynouq(1615621636))
        Me.grb01.Name = "grb01"
        Me.grb01.Size = New System.Drawing.Size(qkwryqitl.qfczaleax(-774706536), laqfajaig.wxeacymuk(-1240636409))
        Me.grb01.TabIndex = vwegasvoz.mtpjuzpck(562154403)
        Me.grb01.TabStop = wsetlokwc.ycevuwuzx(-1408418037) <> 0
        '
        'btnMp
        '
        Me.btnMp.Image = My.Resources.Resources.magnifier_zoom_actual_equal
        Me.btnMp.ImageAlign = CType(ytbxanikz.jjcwbejoz(1722611079), System.Drawing.ContentAlignment)
        Me.btnMp.Location = New System.Drawing.Point(gwppfjxyr.bnuzfsvbs(378191438), gegohrhmu.tqzpdwrxj(658301700))
        Me.btnMp.Name = "btnMp"
        Me.btnMp.Size = New System.Drawing.Size(kyvptfofd.tufzcbkyg(-615357099), zdvtejamj.aswkjhhaf(1992141300))
        Me.btnMp.TabIndex = wzzyrgmmz.evoggrnms(961732733)
        Me.btnMp.TextAlign = CType(zzaljqypb.zoqjpvjea(1750319330), System.Drawing.ContentAlignment)
        Me.btnMp.UseVisualStyleBackColor = iupgjntqt.jefbrghqi(-81437807) <> 0
        Me.btnMp.Visible = lbjcdxwky.iojbmeisp(-1359512726) <> 0
        '
        'rdbEstruMisProd
        '
        Me.rdbEstruMisProd.AutoSize = gwcxaoohe.uspwrozcm(-1767657657) <> 0
        Me.rdbEstruMisProd.Location = New System.Drawing.Point(zdvtejamj.aswkjhhaf(1992141284), eadcctgxl.beseeeywc(709271348))
        Me.rdbEstruMisProd.Name = "rdbEstruMisProd"
        Me.rdbEstruMisProd.Size = New System.Drawing.Size(twphkqrjj.ufsijbety(-1842954448), aijtxtbxh.ggrulbyao(655310429))
        Me.rdbEstruMisProd.TabIndex = agkdwgdrj.bbllbjhff(536728314)
        Me.rdbEstruMisProd.TabStop = usyfqvtun.hjcfynouq(1615621638) <> 0
        Me.rdbEstruMisProd.Text = "Código de producto independiente del proceso"
        Me.rdbEstruMisProd.UseVisualStyleBackColor = wzzyrgmmz.evoggrnms(961733071) <> 0
        Me.rdbEstruMisProd.Visible = qkwryqitl.qfczaleax(-774704023) <> 0
        '
        'rdbEstruDifProd
        '
        Me.rdbEstruDifProd.AutoSize = ytbxanikz.jjcwbejoz(1722610800) <> 0
        Me.rdbEstruDifProd.Location = New System.Drawing.Point(rytkzkahk.kzbkicogf(1200557360), kngnayqka.icaolijmn(1345040654))
        Me.rdbEstruDifProd.Name = "rdbEstruDifProd"
        Me.rdbEstruDifProd.Size = New System.Drawing.Size(vsabessao.pinbhzjnx(-662823516), rytkzkahk.kzbkicogf(1200557358))
        Me.rdbEstruDifProd.TabIndex = ishhkkcaz.lhltnukbr(1728244656)
        Me.rdbEstruDifProd.TabStop = npshqgdiq.qerpbwpkb(-1697580970) <> 0
        Me.rdbEstruDifProd.Text = "Diferentes códigos de producto por proceso requerido"
        Me.rdbEstruDifProd.UseVisualStyleBackColor = cyztmlkwi.rhjtxcryb(-467027500) <> 0
        '
        'Panel30
        '
        Me.Panel30.Anchor = CType(ybjyfsxvj.soirotqrw(-760658333), System.Windows.Forms.AnchorStyles)
        Me.Panel30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel30.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel30.BackgroundImageLayout = CType(pytdnaxrh.bstagbpio(-415996014), System.Windows.Forms.ImageLayout)
        Me.Panel30.Controls.Add(Me.Label32)
        Me.Panel30.Controls.Add(Me.ptbOpc1)
        Me.Panel30.Location = New System.Drawing.Point(pytdnaxrh.bstagbpio(-415996011), kwdepctcq.buqiowzgc(-890897427))
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(chcismzbv.cvghyngyd(-165766301), kyvptfofd.tufzcbkyg(-615357103))
        Me.Panel30.TabIndex = idpfxozoa.teazfctbz(2077938049)
        '
        'Label32
        '
        Me.Label32.AutoSize = whzzjuxqg.lwqakojyc(-218803894) <> 0
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(ojdzsvdcz.aysxhdxrt(-364870842), System.Drawing.FontStyle), CType(zooihptfx.jfavazaqv(-1682431636), System.Drawing.GraphicsUnit), CType(fdyzikats.vadcbgeup(728661795), Byte))
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(lbjcdxwky.iojbmeisp(-1359512720), gwppfjxyr.bnuzfsvbs(378191690))
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(iagzqmkzi.inkcqwfpq(-121536450), aijtxtbxh.ggrulbyao(655310431))
        Me.Label32.TabIndex = ishhkkcaz.lhltnukbr(1728244658)
        Me.Label32.Text = "Generación de estructuras"
        '
        'ptbOpc1
        '
        Me.ptbOpc1.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc1.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc1.ImeMode = CType(rgevveyxo.nnodjwwnm(971234950), System.Windows.Forms.ImeMode)
        Me.ptbOpc1.Location = New System.Drawing.Point(npzudocoz.xugfvkhlc(-193032413), ytbxanikz.jjcwbejoz(1722610807))
        Me.ptbOpc1.Name = "ptbOpc1"
        Me.ptbOpc1.Size = New System.Drawing.Size(agkdwgdrj.bbllbjhff(536728204), jxsdbyehp.ogsokovqt(-1011542917))
        Me.ptbOpc1.SizeMode = CType(zzaljqypb.zoqjpvjea(1750319268), System.Windows.Forms.PictureBoxSizeMode)
        Me.ptbOpc1.TabIndex = cyztmlkwi.rhjtxcryb(-467027497)
        Me.ptbOpc1.TabStop = xdgeowhfl.jkaqnveft(-1705517156) <> 0
        '
        'grb02
        '
        Me.grb02.Controls.Add(Me.rdbOrdProd)
        Me.grb02.Controls.Add(Me.rdbPedido)
        Me.grb02.Controls.Add(Me.Panel31)
        Me.grb02.Location = New System.Drawing.Point(eiucgrdqk.bsdepmzwn(-2137020077), gwppfjxyr.bnuzfsvbs(378191774))
        Me.grb02.Name = "grb02"
        Me.grb02.Size = New System.Drawing.Size(lofnaqyri.wzbkwtuov(-1770518658), mgpbjmkqz.sbcmgpbyn(985642653))
        Me.grb02.TabIndex = imrakrpmo.qvtpewkse(1127107969)
        Me.grb02.TabStop = chcismzbv.cvghyngyd(-165766669) <> 0
        '
        'rdbOrdProd
        '
        Me.rdbOrdProd.AutoSize = kngnayqka.icaolijmn(1345040756) <> 0
        Me.rdbOrdProd.Location = New System.Drawing.Point(hndugjphd.qtecqtrso(13660305), myugogojf.cjsbwnqxs(160376574))
        Me.rdbOrdProd.Name = "rdbOrdProd"
        Me.rdbOrdProd.Size = New System.Drawing.Size(mgpbjmkqz.sbcmgpbyn(985642959), pminguudz.gckpmwovb(1967761730))
        Me.rdbOrdProd.TabIndex = iupgjntqt.jefbrghqi(-81437809)
        Me.rdbOrdProd.TabStop = htxtbqrpb.xomkorlwh(-727166062) <> 0
        Me.rdbOrdProd.Text = "Órdenes de producción con o sin asignación a pedido"
        Me.rdbOrdProd.UseVisualStyleBackColor = eiucgrdqk.bsdepmzwn(-2137020075) <> 0
        '
        'rdbPedido
        '
        Me.rdbPedido.AutoSize = eiucgrdqk.bsdepmzwn(-2137020075) <> 0
        Me.rdbPedido.Location = New System.Drawing.Point(gwppfjxyr.bnuzfsvbs(378191696), ypfozjagq.zxqudsvis(-1141490350))
        Me.rdbPedido.Name = "rdbPedido"
        Me.rdbPedido.Size = New System.Drawing.Size(trogghziu.vivbivcuf(881752317), wsetlokwc.ycevuwuzx(-1408417798))
        Me.rdbPedido.TabIndex = enyrqfxnx.wtdszdmay(-1530033553)
        Me.rdbPedido.TabStop = lofnaqyri.wzbkwtuov(-1770518837) <> 0
        Me.rdbPedido.Text = "Asignada siempre a un pedido del sistema"
        Me.rdbPedido.UseVisualStyleBackColor = zrdelbchs.xemmqopiq(765856676) <> 0
        '
        'Panel31
        '
        Me.Panel31.Anchor = CType(twphkqrjj.ufsijbety(-1842954725), System.Windows.Forms.AnchorStyles)
        Me.Panel31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel31.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel31.BackgroundImageLayout = CType(junpqpovm.chyicbmao(-594934848), System.Windows.Forms.ImageLayout)
        Me.Panel31.Controls.Add(Me.Label34)
        Me.Panel31.Controls.Add(Me.ptbOpc2)
        Me.Panel31.Location = New System.Drawing.Point(gegohrhmu.tqzpdwrxj(658301755), idpfxozoa.teazfctbz(2077938049))
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(zncolakzc.uyxyshhda(-2086212076), gwcxaoohe.uspwrozcm(-1767657620))
        Me.Panel31.TabIndex = fkcuyphid.iqrplkqgt(-1887091263)
        '
        'Label34
        '
        Me.Label34.AutoSize = ykcndzuzj.kudzhoibe(1379054385) <> 0
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(ygtlissva.coetgspau(1334230626), System.Drawing.FontStyle), CType(ybjyfsxvj.soirotqrw(-760658327), System.Drawing.GraphicsUnit), CType(laqfajaig.wxeacymuk(-1240635966), Byte))
        Me.Label34.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label34.Location = New System.Drawing.Point(npshqgdiq.qerpbwpkb(-1697580967), ygtlissva.coetgspau(1334230636))
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(jxsdbyehp.ogsokovqt(-1011542623), zncolakzc.uyxyshhda(-2086212428))
        Me.Label34.TabIndex = junpqpovm.chyicbmao(-594934845)
        Me.Label34.Text = "Manejo de órdenes de producción"
        '
        'ptbOpc2
        '
        Me.ptbOpc2.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc2.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc2.ImeMode = CType(qqmdtofun.vvtcmzazb(-1847870176), System.Windows.Forms.ImeMode)
        Me.ptbOpc2.Location = New System.Drawing.Point(agkdwgdrj.bbllbjhff(536718415), zncolakzc.uyxyshhda(-2086212474))
        Me.ptbOpc2.Name = "ptbOpc2"
        Me.ptbOpc2.Size = New System.Drawing.Size(rmwmzeytt.kbmvfdysg(-508456571), enyrqfxnx.wtdszdmay(-1530033551))
        Me.ptbOpc2.SizeMode = CType(idpfxozoa.teazfctbz(2077938051), System.Windows.Forms.PictureBoxSizeMode)
        Me.ptbOpc2.TabIndex = xeyntlekc.xidvhabkp(300797474)
        Me.ptbOpc2.TabStop = aqvmbadwl.ulihbavez(-424346092) <> 0
        '
        'grb03
        '
        Me.grb03.Controls.Add(Me.pnlSeries)
        Me.grb03.Controls.Add(Me.rdbEntTotal)
        Me.grb03.Controls.Add(Me.rdbAutomatico)
        Me.grb03.Controls.Add(Me.GroupBox1)
        Me.grb03.Controls.Add(Me.rdbManual)
        Me.grb03.Controls.Add(Me.Panel32)
        Me.grb03.Location = New System.Drawing.Point(cyztmlkwi.rhjtxcryb(-467027498), pytdnaxrh.bstagbpio(-415996151))
        Me.grb03.Name = "grb03"
        Me.grb03.Size = New System.Drawing.Size(idpfxozoa.teazfctbz(2077937918), lkuufbgcw.rkqvqqfqq(1347181215))
        Me.grb03.TabIndex = zrdelbchs.xemmqopiq(765856676)
        Me.grb03.TabStop = gwcxaoohe.uspwrozcm(-1767657658) <> 0
        '
        'pnlSeries
        '
        Me.pnlSeries.BorderStyle = CType(vymebawbs.tfeshxlni(677336986), System.Windows.Forms.BorderStyle)
        Me.pnlSeries.Controls.Add(Me.Panel27)
        Me.pnlSeries.Controls.Add(Me.GroupBox2)
        Me.pnlSeries.Location = New System.Drawing.Point(rytkzkahk.kzbkicogf(1200557480), mgpbjmkqz.sbcmgpbyn(985642820))
        Me.pnlSeries.Name = "pnlSeries"
        Me.pnlSeries.Size = New System.Drawing.Size(ttzgdebbm.pmerwxdqx(-176427123), iraoqpexb.qhuvonmxn(-1885195337))
        Me.pnlSeries.TabIndex = snrktospe.hfrhdpcnj(688729078)
        Me.pnlSeries.Visible = ypfozjagq.zxqudsvis(-1141490319) <> 0
        '
        'Panel27
        '
        Me.Panel27.AutoSize = usyfqvtun.hjcfynouq(1615621638) <> 0
        Me.Panel27.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel27.BackgroundImageLayout = CType(lkuufbgcw.rkqvqqfqq(1347181864), System.Windows.Forms.ImageLayout)
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Controls.Add(Me.ToolStrip1)
        Me.Panel27.Location = New System.Drawing.Point(yptghjfhg.cayauceqa(-925947273), pytdnaxrh.bstagbpio(-415996016))
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(zjnvdvwuc.vmvadbgzz(-1627185610), enyrqfxnx.wtdszdmay(-1530033569))
        Me.Panel27.TabIndex = pxwutykyn.nqxfypvdc(556215321)
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType(vwegasvoz.mtpjuzpck(562154404), System.Drawing.FontStyle), CType(lbjcdxwky.iojbmeisp(-1359512723), System.Drawing.GraphicsUnit), CType(gwcxaoohe.uspwrozcm(-1767657658), Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label27.Location = New System.Drawing.Point(qnzyfoqnu.nscvgtyst(-864547258), iazawbref.rmfciayff(912553194))
        Me.Label27.Margin = New System.Windows.Forms.Padding(qrbkhswxc.nnvkfffoj(981906636), enyrqfxnx.wtdszdmay(-1530033559), dmqjuzmzl.fcgpgfnpb(-400113129), imrakrpmo.qvtpewkse(1127107969))
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(rytkzkahk.kzbkicogf(1200557499), pxwutykyn.nqxfypvdc(556215302))
        Me.Label27.TabIndex = ytbxanikz.jjcwbejoz(1722610800)
        Me.Label27.Text = "Asignación de Series"
        Me.Label27.TextAlign = CType(lickqikkb.rxjojqfgm(2058735749), System.Drawing.ContentAlignment)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.GripStyle = CType(ytsgujnjf.iwhuxvmyb(2139484860), System.Windows.Forms.ToolStripGripStyle)
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(fjcgwoszf.fhuxbfaga(1870152383), dubiwluin.ptufntlqk(-655807765))
        Dim toolStripItems As System.Windows.Forms.ToolStripItem() = New System.Windows.Forms.ToolStripItem(rytkzkahk.kzbkicogf(1200557373) - 1) {}
        toolStripItems(dubiwluin.ptufntlqk(-655807753)) = Me.ToolStripButton4
        toolStripItems(zzaljqypb.zoqjpvjea(1750319269)) = Me.ToolStripButton5
        toolStripItems(ishhkkcaz.lhltnukbr(1728244657)) = Me.ToolStripSeparator1
        toolStripItems(eiucgrdqk.bsdepmzwn(-2137020077)) = Me.ToolStripButton6
        Me.ToolStrip1.Items.AddRange(toolStripItems)
        Me.ToolStrip1.Location = New System.Drawing.Point(shbqzqosw.ftfwgcxdk(1980270559), tqgeethxt.qmoqubggu(-773507885))
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(lofnaqyri.wzbkwtuov(-1770518836), kwdepctcq.buqiowzgc(-890897427), eadcctgxl.beseeeywc(709271395), zooulscnu.oxlrripkr(1436242998))
        Me.ToolStrip1.RenderMode = CType(trogghziu.vivbivcuf(881754048), System.Windows.Forms.ToolStripRenderMode)
        Me.ToolStrip1.Size = New System.Drawing.Size(cyztmlkwi.rhjtxcryb(-467027396), whzzjuxqg.lwqakojyc(-218803935))
        Me.ToolStrip1.TabIndex = iagzqmkzi.inkcqwfpq(-121535590)
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources.si
        Me.ToolStripButton4.ImageAlign = CType(ykcndzuzj.kudzhoibe(1379054384), System.Drawing.ContentAlignment)
        Me.ToolStripButton4.ImageScaling = CType(htxtbqrpb.xomkorlwh(-727165971), System.Windows.Forms.ToolStripItemImageScaling)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(pminguudz.gckpmwovb(1967761761), lbjcdxwky.iojbmeisp(-1359512755))
        Me.ToolStripButton4.Text = "Aceptar"
        Me.ToolStripButton4.TextImageRelation = CType(ttzgdebbm.pmerwxdqx(-176427735), System.Windows.Forms.TextImageRelation)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.cross
        Me.ToolStripButton5.ImageAlign = CType(iupgjntqt.jefbrghqi(-81437808), System.Drawing.ContentAlignment)
        Me.ToolStripButton5.ImageScaling = CType(meryshpus.qtgevcvhy(-1968411747), System.Windows.Forms.ToolStripItemImageScaling)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(chcismzbv.cvghyngyd(-165766728), wsetlokwc.ycevuwuzx(-1408417816))
        Me.ToolStripButton5.Text = "Cancelar"
        Me.ToolStripButton5.TextAlign = CType(lkuufbgcw.rkqvqqfqq(1347181357), System.Drawing.ContentAlignment)
        Me.ToolStripButton5.TextImageRelation = CType(zrnuubnfo.hruzatmcl(-1650827510), System.Windows.Forms.TextImageRelation)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(eiucgrdqk.bsdepmzwn(-2137020080), ttzgdebbm.pmerwxdqx(-176427828))
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageAlign = CType(nmsvoutmz.mpcauaset(1225169965), System.Drawing.ContentAlignment)
        Me.ToolStripButton6.ImageScaling = CType(wsetlokwc.ycevuwuzx(-1408418037), System.Windows.Forms.ToolStripItemImageScaling)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(fdyzikats.vadcbgeup(728661788), aijtxtbxh.ggrulbyao(655310755))
        Me.ToolStripButton6.Text = "  Salir"
        Me.ToolStripButton6.TextAlign = CType(tqgeethxt.qmoqubggu(-773507373), System.Drawing.ContentAlignment)
        Me.ToolStripButton6.TextImageRelation = CType(pxwutykyn.nqxfypvdc(556215393), System.Windows.Forms.TextImageRelation)
        Me.ToolStripButton6.Visible = twphkqrjj.ufsijbety(-1842954714) <> 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgvSeries)
        Me.GroupBox2.Location = New System.Drawing.Point(vwegasvoz.mtpjuzpck(562154405), rgevveyxo.nnodjwwnm(971235192))
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(lickqikkb.rxjojqfgm(2058736203), eiucgrdqk.bsdepmzwn(-2137020214))
        Me.GroupBox2.TabIndex = rgevveyxo.nnodjwwnm(971235175)
        Me.GroupBox2.TabStop = qrbkhswxc.nnvkfffoj(981906626) <> 0
        '
        'dgvSeries
        '
        Me.dgvSeries.AllowUserToAddRows = iazawbref.rmfciayff(912553194) <> 0
        Me.dgvSeries.AllowUserToDeleteRows = ishhkkcaz.lhltnukbr(1728244671) <> 0
        Me.dgvSeries.AllowUserToResizeColumns = gwppfjxyr.bnuzfsvbs(378191688) <> 0
        Me.dgvSeries.AllowUserToResizeRows = wsetlokwc.ycevuwuzx(-1408418037) <> 0
        Me.dgvSeries.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvSeries.BorderStyle = CType(qqmdtofun.vvtcmzazb(-1847870174), System.Windows.Forms.BorderStyle)
        DataGridViewCellStyle1.Alignment = CType(uuwxrmrjp.xduvcsgqn(-1015850275), System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(iupgjntqt.jefbrghqi(-81437806), System.Drawing.FontStyle), CType(ytbxanikz.jjcwbejoz(1722610802), System.Drawing.GraphicsUnit), CType(chcismzbv.cvghyngyd(-165766669), Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = CType(ykcndzuzj.kudzhoibe(1379054385), System.Windows.Forms.DataGridViewTriState)
        Me.dgvSeries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSeries.ColumnHeadersHeight = iazawbref.rmfciayff(912553165)
        Me.dgvSeries.ColumnHeadersHeightSizeMode = CType(zdvtejamj.aswkjhhaf(1992141290), System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode)
        Dim seriesColumns As System.Windows.Forms.DataGridViewColumn() = New System.Windows.Forms.DataGridViewColumn(snrktospe.hfrhdpcnj(688729012) - 1) {}
        seriesColumns(snrktospe.hfrhdpcnj(688729016)) = Me.DataGridViewTextBoxColumn31
        seriesColumns(rytkzkahk.kzbkicogf(1200557374)) = Me.cSelec
        seriesColumns(shbqzqosw.ftfwgcxdk(1980270557)) = Me.DataGridViewTextBoxColumn36
        seriesColumns(uuwxrmrjp.xduvcsgqn(-1015850290)) = Me.DataGridViewTextBoxColumn35
        Me.dgvSeries.Columns.AddRange(seriesColumns)
        DataGridViewCellStyle4.Alignment = CType(jxsdbyehp.ogsokovqt(-1011542925), System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(ytsgujnjf.iwhuxvmyb(2139484860), System.Drawing.FontStyle), CType(pytdnaxrh.bstagbpio(-415996014), System.Drawing.GraphicsUnit), CType(jxsdbyehp.ogsokovqt(-1011542909), Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = CType(vzctcqygi.fbswqwork(-1024661597), System.Windows.Forms.DataGridViewTriState)
        Me.dgvSeries.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSeries.Location = New System.Drawing.Point(iagzqmkzi.inkcqwfpq(-121535597), tqgeethxt.qmoqubggu(-773507877))
        Me.dgvSeries.Margin = New System.Windows.Forms.Padding(qkwryqitl.qfczaleax(-774704017))
        Me.dgvSeries.Name = "dgvSeries"
        Me.dgvSeries.RowHeadersVisible = usyfqvtun.hjcfynouq(1615621639) <> 0
        Me.dgvSeries.RowHeadersWidth = kngnayqka.icaolijmn(1345040759)
        Me.dgvSeries.Size = New System.Drawing.Size(qkwryqitl.qfczaleax(-774706510), aqvmbadwl.ulihbavez(-424345728))
        Me.dgvSeries.TabIndex = kngnayqka.icaolijmn(1345040689)
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle5.Alignment = CType(eiucgrdqk.bsdepmzwn(-2137020075), System.Windows.Forms.DataGridViewContentAlignment)
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn31.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = cgtelwjhp.ztopjsrwa(1654686998)
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = kngnayqka.icaolijmn(1345040756) <> 0
        Me.DataGridViewTextBoxColumn31.Resizable = CType(rgbzdlglu.wqeawviae(1008511720), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn31.SortMode = CType(kwdepctcq.buqiowzgc(-890897427), System.Windows.Forms.DataGridViewColumnSortMode)
        Me.DataGridViewTextBoxColumn31.Width = ykcndzuzj.kudzhoibe(1379053642)
        '
        'cSelec
        '
        Me.cSelec.HeaderText = "Seleccion"
        Me.cSelec.MinimumWidth = wzzyrgmmz.evoggrnms(961733058)
        Me.cSelec.Name = "cSelec"
        Me.cSelec.Visible = kngnayqka.icaolijmn(1345040755) <> 0
        Me.cSelec.Width = eiucgrdqk.bsdepmzwn(-2137020183)
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "idCapa"
        Me.DataGridViewTextBoxColumn36.MinimumWidth = eiucgrdqk.bsdepmzwn(-2137020080)
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = qnzyfoqnu.nscvgtyst(-864547168) <> 0
        Me.DataGridViewTextBoxColumn36.Width = shbqzqosw.ftfwgcxdk(1980270496)
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = CType(agkdwgdrj.bbllbjhff(536728196), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        DataGridViewCellStyle58.Alignment = CType(dmqjuzmzl.fcgpgfnpb(-400113129), System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle58.NullValue = resources.GetObject("DataGridViewCellStyle45.NullValue")
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn35.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn35.MinimumWidth = xeyntlekc.xidvhabkp(300797478)
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Resizable = CType(npzudocoz.xugfvkhlc(-193033078), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn35.SortMode = CType(ypfozjagq.zxqudsvis(-1141490320), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'rdbEntTotal
        '
        Me.rdbEntTotal.AutoSize = shbqzqosw.ftfwgcxdk(1980270556) <> 0
        Me.rdbEntTotal.Location = New System.Drawing.Point(gyhfhztis.akbhrjovg(778014429), shbqzqosw.ftfwgcxdk(1980270531))
        Me.rdbEntTotal.Name = "rdbEntTotal"
        Me.rdbEntTotal.Size = New System.Drawing.Size(lofnaqyri.wzbkwtuov(-1770518593), bmmibyune.klwsjprpb(-1491481929))
        Me.rdbEntTotal.TabIndex = uuwxrmrjp.xduvcsgqn(-1015850293)
        Me.rdbEntTotal.TabStop = lofnaqyri.wzbkwtuov(-1770518837) <> 0
        Me.rdbEntTotal.Text = "Entregas con consumos totales"
        Me.rdbEntTotal.UseVisualStyleBackColor = shbqzqosw.ftfwgcxdk(1980270556) <> 0
        '
        'rdbAutomatico
        '
        Me.rdbAutomatico.Enabled = rytkzkahk.kzbkicogf(1200557369) <> 0
        Me.rdbAutomatico.Location = New System.Drawing.Point(fkcuyphid.iqrplkqgt(-1887091233), fdyzikats.vadcbgeup(728661886))
        Me.rdbAutomatico.Name = "rdbAutomatico"
        Me.rdbAutomatico.Size = New System.Drawing.Size(rmwmzeytt.kbmvfdysg(-508456124), iazawbref.rmfciayff(912553173))
        Me.rdbAutomatico.TabIndex = iupgjntqt.jefbrghqi(-81437810)
        Me.rdbAutomatico.TabStop = zrdelbchs.xemmqopiq(765856676) <> 0
        Me.rdbAutomatico.Text = "Registro automático de entradas y salidas de producto por proceso"
        Me.rdbAutomatico.UseVisualStyleBackColor = rgevveyxo.nnodjwwnm(971234951) <> 0
        Me.rdbAutomatico.Visible = qnzyfoqnu.nscvgtyst(-864547168) <> 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbOpc3)
        Me.GroupBox1.Controls.Add(Me.rdbOpc2)
        Me.GroupBox1.Controls.Add(Me.rdbOpc1)
        Me.GroupBox1.Location = New System.Drawing.Point(hehpvyadq.tdtsddlfc(-266542217), zjnvdvwuc.vmvadbgzz(-1627186113))
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(rmwmzeytt.kbmvfdysg(-508456106), ykcndzuzj.kudzhoibe(1379053791))
        Me.GroupBox1.TabIndex = kwdepctcq.buqiowzgc(-890897430)
        Me.GroupBox1.TabStop = rgbzdlglu.wqeawviae(1008511638) <> 0
        '
        'rdbOpc3
        '
        Me.rdbOpc3.Location = New System.Drawing.Point(snrktospe.hfrhdpcnj(688728745), mgpbjmkqz.sbcmgpbyn(985642708))
        Me.rdbOpc3.Name = "rdbOpc3"
        Me.rdbOpc3.Size = New System.Drawing.Size(aqvmbadwl.ulihbavez(-424345704), iagzqmkzi.inkcqwfpq(-121535533))
        Me.rdbOpc3.TabIndex = iupgjntqt.jefbrghqi(-81437816)
        Me.rdbOpc3.TabStop = mgpbjmkqz.sbcmgpbyn(985642726) <> 0
        Me.rdbOpc3.Text = "Permitir consumos de productos de forma general"
        Me.rdbOpc3.UseVisualStyleBackColor = rmwmzeytt.kbmvfdysg(-508456450) <> 0
        '
        'rdbOpc2
        '
        Me.rdbOpc2.Location = New System.Drawing.Point(qqmdtofun.vvtcmzazb(-1847869799), cgtelwjhp.ztopjsrwa(1654686987))
        Me.rdbOpc2.Name = "rdbOpc2"
        Me.rdbOpc2.Size = New System.Drawing.Size(rgevveyxo.nnodjwwnm(971235085), kngnayqka.icaolijmn(1345040701))
        Me.rdbOpc2.TabIndex = fjcgwoszf.fhuxbfaga(1870152354)
        Me.rdbOpc2.TabStop = npzudocoz.xugfvkhlc(-193033078) <> 0
        Me.rdbOpc2.Text = "Permitir consumos de productos que pertenezcan a la estructura y sustitución múlt" &
    "iple"
        Me.rdbOpc2.UseVisualStyleBackColor = fkcuyphid.iqrplkqgt(-1887091263) <> 0
        '
        'rdbOpc1
        '
        Me.rdbOpc1.Location = New System.Drawing.Point(trogghziu.vivbivcuf(881754049), vymebawbs.tfeshxlni(677336973))
        Me.rdbOpc1.Name = "rdbOpc1"
        Me.rdbOpc1.Size = New System.Drawing.Size(gyhfhztis.akbhrjovg(778010955), qkwryqitl.qfczaleax(-774706269))
        Me.rdbOpc1.TabIndex = dubiwluin.ptufntlqk(-655807745)
        Me.rdbOpc1.TabStop = zooihptfx.jfavazaqv(-1682431638) <> 0
        Me.rdbOpc1.Text = "Permitir consumos de productos que pertenezcan a la estructura y materia prima su" &
    "stituta"
        Me.rdbOpc1.UseVisualStyleBackColor = laqfajaig.wxeacymuk(-1240635965) <> 0
        '
        'rdbManual
        '
        Me.rdbManual.AutoSize = ykcndzuzj.kudzhoibe(1379054385) <> 0
        Me.rdbManual.Location = New System.Drawing.Point(zncolakzc.uyxyshhda(-2086212468), zooihptfx.jfavazaqv(-1682431718))
        Me.rdbManual.Name = "rdbManual"
        Me.rdbManual.Size = New System.Drawing.Size(hndugjphd.qtecqtrso(13661148), ybjyfsxvj.soirotqrw(-760658329))
        Me.rdbManual.TabIndex = aijtxtbxh.ggrulbyao(655310403)
        Me.rdbManual.TabStop = qkwryqitl.qfczaleax(-774704018) <> 0
        Me.rdbManual.Text = "Registro manual de entradas y salidas de producto por proceso"
        Me.rdbManual.UseVisualStyleBackColor = vwegasvoz.mtpjuzpck(562154404) <> 0
        '
        'Panel32
        '
        Me.Panel32.Anchor = CType(ygtlissva.coetgspau(1334230678), System.Windows.Forms.AnchorStyles)
        Me.Panel32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel32.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel32.BackgroundImageLayout = CType(ybjyfsxvj.soirotqrw(-760658327), System.Windows.Forms.ImageLayout)
        Me.Panel32.Controls.Add(Me.Label35)
        Me.Panel32.Controls.Add(Me.ptbOpc3)
        Me.Panel32.Location = New System.Drawing.Point(rgbzdlglu.wqeawviae(1008511636), npshqgdiq.qerpbwpkb(-1697580969))
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(pytdnaxrh.bstagbpio(-415997849), zooihptfx.jfavazaqv(-1682431617))
        Me.Panel32.TabIndex = zrdelbchs.xemmqopiq(765856676)
        '
        'Label35
        '
        Me.Label35.AutoSize = uigeejoyx.kcujcruas(1693078361) <> 0
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(ytsgujnjf.iwhuxvmyb(2139484863), System.Drawing.FontStyle), CType(shbqzqosw.ftfwgcxdk(1980270554), System.Drawing.GraphicsUnit), CType(rmwmzeytt.kbmvfdysg(-508456451), Byte))
        Me.Label35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label35.Location = New System.Drawing.Point(tqgeethxt.qmoqubggu(-773507879), dmqjuzmzl.fcgpgfnpb(-400113132))
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(snrktospe.hfrhdpcnj(688728849), lickqikkb.rxjojqfgm(2058735770))
        Me.Label35.TabIndex = zjnvdvwuc.vmvadbgzz(-1627185782)
        Me.Label35.Text = "Movimientos de almacén"
        '
        'ptbOpc3
        '
        Me.ptbOpc3.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc3.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc3.ImeMode = CType(unkpijqta.azncfocmn(-2118915581), System.Windows.Forms.ImeMode)
        Me.ptbOpc3.Location = New System.Drawing.Point(usyfqvtun.hjcfynouq(1615621375), enyrqfxnx.wtdszdmay(-1530033559))
        Me.ptbOpc3.Name = "ptbOpc3"
        Me.ptbOpc3.Size = New System.Drawing.Size(rykqojrez.hpftnsmwm(259892406), vwegasvoz.mtpjuzpck(562154443))
        Me.ptbOpc3.SizeMode = CType(xeyntlekc.xidvhabkp(300797474), System.Windows.Forms.PictureBoxSizeMode)
        Me.ptbOpc3.TabIndex = jxsdbyehp.ogsokovqt(-1011542911)
        Me.ptbOpc3.TabStop = uigeejoyx.kcujcruas(1693078362) <> 0
        '
        'grb04
        '
        Me.grb04.Controls.Add(Me.rdbSinPlaneacion)
        Me.grb04.Controls.Add(Me.rdbConPlaneacion)
        Me.grb04.Controls.Add(Me.Panel33)
        Me.grb04.Location = New System.Drawing.Point(ishhkkcaz.lhltnukbr(1728244658), laqfajaig.wxeacymuk(-1240635628))
        Me.grb04.Name = "grb04"
        Me.grb04.Size = New System.Drawing.Size(fkcuyphid.iqrplkqgt(-1887091020), vsabessao.pinbhzjnx(-662823699))
        Me.grb04.TabIndex = ygtlissva.coetgspau(1334230627)
        Me.grb04.TabStop = whzzjuxqg.lwqakojyc(-218803893) <> 0
        '
        'rdbSinPlaneacion
        '
        Me.rdbSinPlaneacion.Location = New System.Drawing.Point(aqvmbadwl.ulihbavez(-424346099), ypfozjagq.zxqudsvis(-1141490510))
        Me.rdbSinPlaneacion.Name = "rdbSinPlaneacion"
        Me.rdbSinPlaneacion.Size = New System.Drawing.Size(rgbzdlglu.wqeawviae(1008505907), rmwmzeytt.kbmvfdysg(-508456548))
        Me.rdbSinPlaneacion.TabIndex = npzudocoz.xugfvkhlc(-193033080)
        Me.rdbSinPlaneacion.TabStop = vzctcqygi.fbswqwork(-1024661596) <> 0
        Me.rdbSinPlaneacion.Text = "No se requiere la Planeación de la producción"
        Me.rdbSinPlaneacion.UseVisualStyleBackColor = trogghziu.vivbivcuf(881754048) <> 0
        '
        'rdbConPlaneacion
        '
        Me.rdbConPlaneacion.Location = New System.Drawing.Point(tqgeethxt.qmoqubggu(-773507877), chcismzbv.cvghyngyd(-165766702))
        Me.rdbConPlaneacion.Name = "rdbConPlaneacion"
        Me.rdbConPlaneacion.Size = New System.Drawing.Size(yqsjjmwcj.jgahqudth(1768943813), chcismzbv.cvghyngyd(-165766704))
        Me.rdbConPlaneacion.TabIndex = kngnayqka.icaolijmn(1345040757)
        Me.rdbConPlaneacion.TabStop = zncolakzc.uyxyshhda(-2086212474) <> 0
        Me.rdbConPlaneacion.Text = "Se requiere la Planeación de la producción, incluyendo recursos por proceso, ope" &
    "ración y centro de trabajo"
        Me.rdbConPlaneacion.UseVisualStyleBackColor = kwdepctcq.buqiowzgc(-890897426) <> 0
        '
        'Panel33
        '
        Me.Panel33.Anchor = CType(wzzyrgmmz.evoggrnms(961732667), System.Windows.Forms.AnchorStyles)
        Me.Panel33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel33.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel33.BackgroundImageLayout = CType(kmfnqqauy.edkuklpgq(-1412999710), System.Windows.Forms.ImageLayout)
        Me.Panel33.Controls.Add(Me.Label36)
        Me.Panel33.Controls.Add(Me.ptbOpc4)
        Me.Panel33.Location = New System.Drawing.Point(xdgeowhfl.jkaqnveft(-1705517154), wzzyrgmmz.evoggrnms(961733068))
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(iraoqpexb.qhuvonmxn(-1885196283), cyztmlkwi.rhjtxcryb(-467027517))
        Me.Panel33.TabIndex = hndugjphd.qtecqtrso(13660315)
        '
        'Label36
        '
        Me.Label36.AutoSize = zdvtejamj.aswkjhhaf(1992141290) <> 0
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(gbyhyfvfp.jqasqtees(775117624), System.Drawing.FontStyle), CType(rgbzdlglu.wqeawviae(1008511723), System.Drawing.GraphicsUnit), CType(yqsjjmwcj.jgahqudth(1768944480), Byte))
        Me.Label36.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label36.Location = New System.Drawing.Point(iupgjntqt.jefbrghqi(-81437812), zjnvdvwuc.vmvadbgzz(-1627185780))
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(ishhkkcaz.lhltnukbr(1728244590), htxtbqrpb.xomkorlwh(-727166052))
        Me.Label36.TabIndex = ytsgujnjf.iwhuxvmyb(2139484856)
        Me.Label36.Text = "Planeación"
        '
        'ptbOpc4
        '
        Me.ptbOpc4.BackColor = System.Drawing.Color.Transparent
        Me.ptbOpc4.Image = My.Resources.Resources.ExpanderDown
        Me.ptbOpc4.ImeMode = CType(yqsjjmwcj.jgahqudth(1768944480), System.Windows.Forms.ImeMode)
        Me.ptbOpc4.Location = New System.Drawing.Point(ztlgmfqzt.dadjpqgpa(1470719045), nmfwefmoy.jcuryqrdg(1869483414))
        Me.ptbOpc4.Name = "ptbOpc4"
        Me.ptbOpc4.Size = New System.Drawing.Size(fkcuyphid.iqrplkqgt(-1887091218), kwdepctcq.buqiowzgc(-890897467))
        Me.ptbOpc4.SizeMode = CType(xdgeowhfl.jkaqnveft(-1705517150), System.Windows.Forms.PictureBoxSizeMode)
        Me.ptbOpc4.TabIndex = idpfxozoa.teazfctbz(2077938051)
        Me.ptbOpc4.TabStop = ypfozjagq.zxqudsvis(-1141490319) <> 0
        '
        'grb05
        '
        Me.grb05.Controls.Add(Me.Label73)
        Me.grb05.Controls.Add(Me.dgvValorClasif)
        Me.grb05.Controls.Add(Me.rdbClasif6)
        Me.grb05.Controls.Add(Me.rdbClasif5)
        Me.grb05.Controls.Add(Me.rdbClasif4)
        Me.grb05.Controls.Add(Me.rdbClasif3)
        Me.grb05.Controls.Add(Me.rdbClasif2)
        Me.grb05.Controls.Add(Me.rdbClasif1)
        Me.grb05.Controls.Add(Me.Panel51)
        Me.grb05.Controls.Add(Me.chkCierreCosto)
        Me.grb05.Controls.Add(Me.Panel34)
        Me.grb05.Location = New System.Drawing.Point(twphkqrjj.ufsijbety(-1842954715), meryshpus.qtgevcvhy(-1968412091))
        Me.grb05.Name = "grb05"
        Me.grb05.Padding = New System.Windows.Forms.Padding(unkpijqta.azncfocmn(-2118915583))
        Me.grb05.Size = New System.Drawing.Size(pytdnaxrh.bstagbpio(-415997849), whzzjuxqg.lwqakojyc(-218804151))
        Me.grb05.TabIndex = eiucgrdqk.bsdepmzwn(-2137020077)
        Me.grb05.TabStop = tqgeethxt.qmoqubggu(-773507885) <> 0
        '
        'Label73
        '
        Me.Label73.AutoSize = ygtlissva.coetgspau(1334230626) <> 0
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(ygtlissva.coetgspau(1334230626), System.Drawing.FontStyle), CType(iagzqmkzi.inkcqwfpq(-121535597), System.Drawing.GraphicsUnit), CType(zjnvdvwuc.vmvadbgzz(-1627185775), Byte))
        Me.Label73.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label73.Location = New System.Drawing.Point(hehpvyadq.tdtsddlfc(-266541952), zjnvdvwuc.vmvadbgzz(-1627186086))
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(gwcxaoohe.uspwrozcm(-1767657544), hkyczvsil.oszobgsjq(-663923364))
        Me.Label73.TabIndex = iraoqpexb.qhuvonmxn(-1885195468)
        Me.Label73.Text = "Cálculo del costo por clasificación"
        Me.Label73.Visible = rmwmzeytt.kbmvfdysg(-508456451) <> 0
        '
        'dgvValorClasif
        '
        Me.dgvValorClasif.AllowUserToAddRows = fkcuyphid.iqrplkqgt(-1887091258) <> 0
        Me.dgvValorClasif.AllowUserToDeleteRows = ojdzsvdcz.aysxhdxrt(-364870843) <> 0
        Me.dgvValorClasif.AllowUserToResizeColumns = dmqjuzmzl.fcgpgfnpb(-400113135) <> 0
        Me.dgvValorClasif.AllowUserToResizeRows = kngnayqka.icaolijmn(1345040755) <> 0
        Me.dgvValorClasif.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvValorClasif.BorderStyle = CType(gwppfjxyr.bnuzfsvbs(378191690), System.Windows.Forms.BorderStyle)
        DataGridViewCellStyle59.Alignment = CType(rykqojrez.hpftnsmwm(259892302), System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(qqmdtofun.vvtcmzazb(-1847870176), System.Drawing.FontStyle), CType(iazawbref.rmfciayff(912553191), System.Drawing.GraphicsUnit), CType(rgevveyxo.nnodjwwnm(971234950), Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = CType(mgpbjmkqz.sbcmgpbyn(985642726), System.Windows.Forms.DataGridViewTriState)
        Me.dgvValorClasif.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.dgvValorClasif.ColumnHeadersHeight = dubiwluin.ptufntlqk(-655807728)
        Me.dgvValorClasif.ColumnHeadersHeightSizeMode = CType(fkcuyphid.iqrplkqgt(-1887091263), System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode)
        Dim valorClasifColumns As System.Windows.Forms.DataGridViewColumn() = New System.Windows.Forms.DataGridViewColumn(zrnuubnfo.hruzatmcl(-1650827503) - 1) {}
        valorClasifColumns(fkcuyphid.iqrplkqgt(-1887091258)) = Me.DataGridViewTextBoxColumn46
        valorClasifColumns(rytkzkahk.kzbkicogf(1200557374)) = Me.DataGridViewTextBoxColumn47
        valorClasifColumns(rykqojrez.hpftnsmwm(259892288)) = Me.DataGridViewTextBoxColumn48
        valorClasifColumns(qqmdtofun.vvtcmzazb(-1847870173)) = Me.cIdValorClas
        valorClasifColumns(laqfajaig.wxeacymuk(-1240635962)) = Me.cSelecion
        valorClasifColumns(gegohrhmu.tqzpdwrxj(658301730)) = Me.cValSelec
        Me.dgvValorClasif.Columns.AddRange(valorClasifColumns)
        DataGridViewCellStyle60.Alignment = CType(unkpijqta.azncfocmn(-2118915533), System.Windows.Forms.DataGridViewContentAlignment)
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType(idpfxozoa.teazfctbz(2077938049), System.Drawing.FontStyle), CType(unkpijqta.azncfocmn(-2118915522), System.Drawing.GraphicsUnit), CType(dmqjuzmzl.fcgpgfnpb(-400113135), Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = CType(qnzyfoqnu.nscvgtyst(-864547162), System.Windows.Forms.DataGridViewTriState)
        Me.dgvValorClasif.DefaultCellStyle = DataGridViewCellStyle60
        Me.dgvValorClasif.Location = New System.Drawing.Point(fjcgwoszf.fhuxbfaga(1870152360), qrbkhswxc.nnvkfffoj(981906507))
        Me.dgvValorClasif.Margin = New System.Windows.Forms.Padding(fkcuyphid.iqrplkqgt(-1887091264))
        Me.dgvValorClasif.Name = "dgvValorClasif"
        Me.dgvValorClasif.RowHeadersVisible = vwegasvoz.mtpjuzpck(562154403) <> 0
        Me.dgvValorClasif.RowHeadersWidth = zrdelbchs.xemmqopiq(765856679)
        Me.dgvValorClasif.Size = New System.Drawing.Size(kmfnqqauy.edkuklpgq(-1413002491), twphkqrjj.ufsijbety(-1842954572))
        Me.dgvValorClasif.TabIndex = qqmdtofun.vvtcmzazb(-1847869729)
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle61.Alignment = CType(uigeejoyx.kcujcruas(1693078361), System.Windows.Forms.DataGridViewContentAlignment)
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn46.HeaderText = "Sec"
        Me.DataGridViewTextBoxColumn46.MinimumWidth = eadcctgxl.beseeeywc(709271407)
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Resizable = CType(trogghziu.vivbivcuf(881754049), System.Windows.Forms.DataGridViewTriState)
        Me.DataGridViewTextBoxColumn46.Width = gbyhyfvfp.jqasqtees(775117761)
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn47.MinimumWidth = nmfwefmoy.jcuryqrdg(1869483405)
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = kmfnqqauy.edkuklpgq(-1412999708) <> 0
        Me.DataGridViewTextBoxColumn47.SortMode = CType(lickqikkb.rxjojqfgm(2058735781), System.Windows.Forms.DataGridViewColumnSortMode)
        Me.DataGridViewTextBoxColumn47.Width = wzzyrgmmz.evoggrnms(961732726)
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Valor Clasificación"
        Me.DataGridViewTextBoxColumn48.MinimumWidth = gyhfhztis.akbhrjovg(778014419)
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = bmmibyune.klwsjprpb(-1491481977) <> 0
        Me.DataGridViewTextBoxColumn48.SortMode = CType(vpnvhxyjy.xgigdsezk(989559385), System.Windows.Forms.DataGridViewColumnSortMode)
        Me.DataGridViewTextBoxColumn48.Width = agkdwgdrj.bbllbjhff(536728345)
        '
        'cIdValorClas
        '
        Me.cIdValorClas.HeaderText = "Valor Clasificacion"
        Me.cIdValorClas.MinimumWidth = kngnayqka.icaolijmn(1345040761)
        Me.cIdValorClas.Name = "cIdValorClas"
        Me.cIdValorClas.Visible = zrnuubnfo.hruzatmcl(-1650827509) <> 0
        Me.cIdValorClas.Width = hndugjphd.qtecqtrso(13660206)
        '
        'cSelecion
        '
        Me.cSelecion.AutoSizeMode = CType(usyfqvtun.hjcfynouq(1615621687), System.Windows.Forms.DataGridViewAutoSizeColumnMode)
        Me.cSelecion.HeaderText = "Selec."
        Me.cSelecion.MinimumWidth = lbjcdxwky.iojbmeisp(-1359512718)
        Me.cSelecion.Name = "cSelecion"
        Me.cSelecion.Resizable = CType(iraoqpexb.qhuvonmxn(-1885195401), System.Windows.Forms.DataGridViewTriState)
        Me.cSelecion.SortMode = CType(shbqzqosw.ftfwgcxdk(1980270556), System.Windows.Forms.DataGridViewColumnSortMode)
        '
        'cValSelec
        '
        Me.cValSelec.HeaderText = "Select"
        Me.cValSelec.MinimumWidth = lbjcdxwky.iojbmeisp(-1359512718)
        Me.cValSelec.Name = "cValSelec"
        Me.cValSelec.Visible = rmwmzeytt.kbmvfdysg(-508456451) <> 0
        Me.cValSelec.Width = ytbxanikz.jjcwbejoz(1722610957)
        '
        'rdbClasif6
        '
        Me.rdbClasif6.Location = New System.Drawing.Point(imrakrpmo.qvtpewkse(1127107783), zzaljqypb.zoqjpvjea(1750319381))
        Me.rdbClasif6.Name = "rdbClasif6"
        Me.rdbClasif6.Size = New System.Drawing.Size(dubiwluin.ptufntlqk(-655807586), laqfajaig.wxeacymuk(-1240635949))
        Me.rdbClasif6.TabIndex = qqmdtofun.vvtcmzazb(-1847870165)
        Me.rdbClasif6.TabStop = kmfnqqauy.edkuklpgq(-1412999708) <> 0
        Me.rdbClasif6.Text = "Clasificación 6"
        Me.rdbClasif6.UseVisualStyleBackColor = qrbkhswxc.nnvkfffoj(981906637) <> 0
        '
        'rdbClasif5
        '
        Me.rdbClasif5.Location = New System.Drawing.Point(ytsgujnjf.iwhuxvmyb(2139484738), imrakrpmo.qvtpewkse(1127107941))
        Me.rdbClasif5.Name = "rdbClasif5"
        Me.rdbClasif5.Size = New System.Drawing.Size(xeyntlekc.xidvhabkp(300797689), kwdepctcq.buqiowzgc(-890897442))
        Me.rdbClasif5.TabIndex = kmfnqqauy.edkuklpgq(-1412999683)
        Me.rdbClasif5.TabStop = qkwryqitl.qfczaleax(-774704018) <> 0
        Me.rdbClasif5.Text = "Clasificación 5"
        Me.rdbClasif5.UseVisualStyleBackColor = agkdwgdrj.bbllbjhff(536728309) <> 0
        '
        'rdbClasif4
        '
        Me.rdbClasif4.Location = New System.Drawing.Point(iagzqmkzi.inkcqwfpq(-121536468), mgpbjmkqz.sbcmgpbyn(985642655))
        Me.rdbClasif4.Name = "rdbClasif4"
        Me.rdbClasif4.Size = New System.Drawing.Size(enyrqfxnx.wtdszdmay(-1530033216), uigeejoyx.kcujcruas(1693078345))
        Me.rdbClasif4.TabIndex = vsabessao.pinbhzjnx(-662823086)
        Me.rdbClasif4.TabStop = vpnvhxyjy.xgigdsezk(989559384) <> 0
        Me.rdbClasif4.Text = "Clasificación 4"
        Me.rdbClasif4.UseVisualStyleBackColor = vpnvhxyjy.xgigdsezk(989559384) <> 0
        '
        'rdbClasif3
        '
        Me.rdbClasif3.Location = New System.Drawing.Point(gwcxaoohe.uspwrozcm(-1767657637), gyhfhztis.akbhrjovg(778010950))
        Me.rdbClasif3.Name = "rdbClasif3"
        Me.rdbClasif3.Size = New System.Drawing.Size(xdgeowhfl.jkaqnveft(-1705517353), kmfnqqauy.edkuklpgq(-1412999692))
        Me.rdbClasif3.TabIndex = cyztmlkwi.rhjtxcryb(-467027507)
        Me.rdbClasif3.TabStop = ishhkkcaz.lhltnukbr(1728244656) <> 0
        Me.rdbClasif3.Text = "Clasificación 3"
        Me.rdbClasif3.UseVisualStyleBackColor = nmfwefmoy.jcuryqrdg(1869483414) <> 0
        '
        'rdbClasif2
        '
        Me.rdbClasif2.Location = New System.Drawing.Point(lkuufbgcw.rkqvqqfqq(1347181867), ytbxanikz.jjcwbejoz(1722611147))
        Me.rdbClasif2.Name = "rdbClasif2"
        Me.rdbClasif2.Size = New System.Drawing.Size(aijtxtbxh.ggrulbyao(655310641), iazawbref.rmfciayff(912553177))
        Me.rdbClasif2.TabIndex = ytbxanikz.jjcwbejoz(1722610814)
        Me.rdbClasif2.TabStop = imrakrpmo.qvtpewkse(1127107970) <> 0
        Me.rdbClasif2.Text = "Clasificación 2"
        Me.rdbClasif2.UseVisualStyleBackColor = laqfajaig.wxeacymuk(-1240635965) <> 0
        '
        'rdbClasif1
        '
        Me.rdbClasif1.Location = New System.Drawing.Point(rgevveyxo.nnodjwwnm(971234972), myugogojf.cjsbwnqxs(160376548))
        Me.rdbClasif1.Name = "rdbClasif1"
        Me.rdbClasif1.Size = New System.Drawing.Size(xeyntlekc.xidvhabkp(300797687), lofnaqyri.wzbkwtuov(-1770518821))
        Me.rdbClasif1.TabIndex = imrakrpmo.qvtpewkse(1127107983)
        Me.rdbClasif1.TabStop = jxsdbyehp.ogsokovqt(-1011542910) <> 0
        Me.rdbClasif1.Text = "Clasificación 1"
        Me.rdbClasif1.UseVisualStyleBackColor = laqfajaig.wxeacymuk(-1240635965) <> 0
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = CType(qqmdtofun.vvtcmzazb(-1847870174), System.Windows.Forms.BorderStyle)
        Me.Panel51.Location = New System.Drawing.Point(iagzqmkzi.inkcqwfpq(-121535597), iraoqpexb.qhuvonmxn(-1885195452))
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(myugogojf.cjsbwnqxs(160376265), fjcgwoszf.fhuxbfaga(1870152367))
        Me.Panel51.TabIndex = vymebawbs.tfeshxlni(677336982)
        Me.Panel51.Visible = vymebawbs.tfeshxlni(677336987) <> 0
        '
        'chkCierreCosto
        '
        Me.chkCierreCosto.AutoSize = qkwryqitl.qfczaleax(-774704018) <> 0
        Me.chkCierreCosto.Location = New System.Drawing.Point(npzudocoz.xugfvkhlc(-193032973), rykqojrez.hpftnsmwm(259892413))
        Me.chkCierreCosto.Name = "chkCierreCosto"
        Me.chkCierreCosto.Size = New System.Drawing.Size(gegohrhmu.tqzpdwrxj(658302016), jxsdbyehp.ogsokovqt(-1011542926))
        Me.chkCierreCosto.TabIndex = bmmibyune.klwsjprpb(-1491481928)
        Me.chkCierreCosto.Text = "Cierre de orden de producción por recosteo"
        Me.chkCierreCosto.UseVisualStyleBackColor = kngnayqka.icaolijmn(1345040756) <> 0
        '
        'Panel34
        '
        Me.Panel34.Anchor = CType(vymebawbs.tfeshxlni(677336974), System.Windows.Forms.AnchorStyles)
        Me.Panel34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel34.BackgroundImage = My.Resources.Resources.degradado2
        Me.Panel34.BackgroundImageLayout = CType(meryshpus.qtgevcvhy(-1968411758), System.Windows.Forms.ImageLayout)
        Me.Panel34.Controls.Add(Me.Label37)
        Me.Panel34.Controls.Add(Me.ptbOpc5)
        Me.Panel34.Location = New System.Drawing.Point(junpqpovm.chyicbmao(-594934787), nmsvoutmz.mpcauaset(1225169967))
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(zooulscnu.oxlrripkr(1436243271), pminguudz.gckpmwovb(1967761735))
        Me.Panel34.TabIndex = vwegasvoz.mtpjuzpck(562154404)
        '
        'Label37
        '
        Me.Label37.AutoSize = zrdelbchs.xemmqopiq(765856676) <> 0
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType(ztlgmfqzt.dadjpqgpa(1470719727), System.Drawing.FontStyle), CType(pminguudz.gckpmwovb(1967761744), System.Drawing.GraphicsUnit), CType(wsetlokwc.ycevuwuzx(-1408418037), Byte))
        Me.Label37.ForeColor = System.Drawing.Color.RoyalBlue
    End Sub
End Class
