' Sets up a monthly cost-by-classification screen. On load it reads two configuration records: one
' picks which product classification column to filter on, and the other lists the classification
' values to use, which fill the values grid. It then fills the product grid with products grouped
' under each active value. When no costs are stored yet, every active matching product is listed;
' otherwise only products missing from the stored costs are listed. The shared fields sCampo and
' sTipo carry the chosen column and the "nuevo" or "existente" mode. Every query switches between
' AdminPAQ table and column names and those of the other system.
Imports System.ComponentModel

Partial Public Class FrmCos12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception during loading is caught and only its message is shown, so the grids can be
    ''' left partly filled.
    ''' </summary>
    Private Sub FrmCos12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            iclsConfiguraControl.InicializaForm(Me, "Cálculo del costo mensual por clasificación")
            Me.BackColor = Color.FromKnownColor(KnownColor.Control)
            iCLSLlenaControl.Mensaje(LblInfo, PicMsg)
            ' Progress reporting is enabled so the background worker can report later; the worker
            ' is not started in this method.
            bgwProgress.WorkerReportsProgress = True
            For i As Integer = 0 To mes.Length - 1
                cmbMes.Items.Add(mes(i))
            Next
            nudAnio.Value = Now.Year
            ' The trimmed text is converted to Integer, so a non-numeric stored value raises an
            ' exception and loading ends in the Catch block.
            Dim valor As Integer = iCLSdevuelveDts.DevuelveValor("valor", "tblconfiguraciontk", "where ident=71 and ctipodoc=102", "I").Trim
            ' Values 0 to 5 select classification 1 to 6. For example, 2 gives cidvalor03 under
            ' AdminPAQ and CIDVALORCLASIFICACION3 otherwise. Any other value leaves sCampo
            ' unchanged.
            Select Case valor
                Case 0
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor01"
                    Else
                        sCampo = "CIDVALORCLASIFICACION1"
                    End If
                Case 1
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor02"
                    Else
                        sCampo = "CIDVALORCLASIFICACION2"
                    End If

                Case 2
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor03"
                    Else
                        sCampo = "CIDVALORCLASIFICACION3"
                    End If

                Case 3
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor04"
                    Else
                        sCampo = "CIDVALORCLASIFICACION4"
                    End If

                Case 4
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor05"
                    Else
                        sCampo = "CIDVALORCLASIFICACION5"
                    End If

                Case 5
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sCampo = "cidvalor06"
                    Else
                        sCampo = "CIDVALORCLASIFICACION6"
                    End If

            End Select
            Dim mid As String = iCLSdevuelveDts.DevuelveValor("descrip", "tblconfiguraciontk", "where ident=72 and valor=99 and ctipodoc=102", "S")
            ' The description holds entries separated by "|", each shaped as code, id and status
            ' joined by "-".
            Dim aValor As String() = mid.Split(CChar(CChar("|")))
            dgvValorClasif.Rows.Clear()
            ' Fewer than two entries, or an empty second entry, stops loading after the prompt,
            ' leaving the values grid empty and the product grid untouched.
            If aValor.Length < 2 OrElse aValor(1) = "" Then
                MsgBox("Debes de configurar los valores de clasificación en la opción configuración general " + vbCr + "En el apartado funcionalidad, en la sección de costos.", vbOKOnly)
                Exit Sub
            Else
                For i As Integer = 0 To aValor.Length - 1
                    If aValor(i) <> "" Then
                        ' The id is the text between the first and last "-". For "A-15-1", IndexOf
                        ' gives 1 and LastIndexOf gives 4, so Substring(2, 2) yields "15".
                        Dim idValorInv As Integer = aValor(i).Substring(aValor(i).IndexOf("-") + 1, aValor(i).LastIndexOf("-") - aValor(i).IndexOf("-") - 1)
                        ' The status is everything after the last "-", which is 1 in the example
                        ' above.
                        Dim Status As Integer = aValor(i).Substring(aValor(i).LastIndexOfAny("-") + 1)

                        ' AdminPAQ lists both statuses with a tick or cross icon, while the other
                        ' system adds only status 1 rows. Later code reads the status from column
                        ' 4 and the value id from column 5.
                        If OdbConnection.sTipoSistema = "AdminPAQ" Then
                            If Status = 1 Then
                                dgvValorClasif.Rows.Add(aValor(i).Substring(0, aValor(i).IndexOf("-")), iCLSdevuelveDts.DevuelveValor("ccodigov01", "mgw10020", "WHERE cidvalor01=" & idValorInv, "S").Trim, iCLSdevuelveDts.DevuelveValor("cvalorcl01", "mgw10020", "WHERE cidvalor01=" & idValorInv, "S").Trim, My.Resources.tick, Status, idValorInv)
                            Else
                                dgvValorClasif.Rows.Add(aValor(i).Substring(0, aValor(i).IndexOf("-")), iCLSdevuelveDts.DevuelveValor("ccodigov01", "mgw10020", "WHERE cidvalor01=" & idValorInv, "S").Trim, iCLSdevuelveDts.DevuelveValor("cvalorcl01", "mgw10020", "WHERE cidvalor01=" & idValorInv, "S").Trim, My.Resources.cross, Status, idValorInv)
                            End If
                        Else
                            If Status = 1 Then
                                dgvValorClasif.Rows.Add(aValor(i).Substring(0, aValor(i).IndexOf("-")), iCLSdevuelveDts.DevuelveValor("CCODIGOVALORCLASIFICACION", "admClasificacionesValores", "where CIDVALORCLASIFICACION=" & idValorInv, "S").Trim, iCLSdevuelveDts.DevuelveValor("CVALORCLASIFICACION", "admClasificacionesValores", "where CIDVALORCLASIFICACION=" & idValorInv, "S").Trim, My.Resources.tick, Status, idValorInv)
                            End If
                        End If
                    End If
                Next
                ' Sorting ascending on the status column places status 0 rows before status 1
                ' rows.
                dgvValorClasif.Sort(dgvValorClasif.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

                ' An empty idcostocla result means tblcostoclasif holds no stored costs yet, so
                ' every active product is offered for capture in "nuevo" mode.
                If iCLSdevuelveDts.DevuelveValor("idcostocla", "tblcostoclasif", "", "S").Trim = "" Then
                    Dim dtmpPresentaciones As DataTable
                    dgvMp.Rows.Clear()
                    ' The compact layout keeps the menu enabled alongside the product panel.
                    Me.Size = New System.Drawing.Size(1020, 355)
                    Me.pnlMP.Location = New System.Drawing.Point(14, 97)
                    tsMenu.Enabled = True
                    pnlMP.Visible = True

                    ' Only status 1 values produce product groups, and column 5 gives the value id
                    ' compared against the sCampo column.
                    For i As Integer = 0 To dgvValorClasif.RowCount - 1
                        If dgvValorClasif.Item(4, i).Value = 1 Then
                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                dtmpPresentaciones = iCLSdevuelveDts.DevuelveDTS("cidprodu01,ccodigop01,cnombrep01", "Mgw10005", "WHERE CTIPOPRO01=1 and cstatusp01=1 and " & sCampo & "=" & dgvValorClasif.Item(5, i).Value, 1).Tables(0)
                            Else
                                dtmpPresentaciones = iCLSdevuelveDts.DevuelveDTS("CIDPRODUCTO,CCODIGOPRODUCTO,CNOMBREPRODUCTO", "admProductos", "WHERE CTIPOPRODUCTO=1 and CSTATUSPRODUCTO=1 and " & sCampo & "=" & dgvValorClasif.Item(5, i).Value, 0).Tables(0)
                            End If
                            If dtmpPresentaciones.Rows.Count > 0 Then
                                ' The header row has an empty code and ">> " plus the value code,
                                ' and its SteelBlue color sets it apart from product rows.
                                dgvMp.Rows.Add("", ">> " & dgvValorClasif.Item(1, i).Value)
                                dgvMp.Rows(dgvMp.RowCount - 1).DefaultCellStyle.BackColor = Color.SteelBlue

                                For m As Integer = 0 To dtmpPresentaciones.Rows.Count - 1
                                    ' Product rows hold code, name, a zero quantity formatted with
                                    ' the configured decimals, product id and the classification
                                    ' value id they were listed under.
                                    dgvMp.Rows.Add(dtmpPresentaciones(m)(1).ToString().Trim(), dtmpPresentaciones(m)(2).ToString().Trim(), FormatNumber(0, OdbConnection.iDecimalesUnidades), dtmpPresentaciones(m)(0).ToString().Trim(), dgvValorClasif.Item(5, i).Value)
                                Next
                            End If
                        End If
                    Next
                    ' The mode is kept in the shared sTipo field for the handlers that save the
                    ' capture.
                    sTipo = "nuevo"
                Else
                    Dim dtmpPresentaciones As DataTable
                    dgvMp.Rows.Clear()
                    Dim iMes As Integer
                    ' The month name is mapped to its 1-based number, so the third entry gives 3.
                    ' With no match, iMes stays 0.
                    For j As Integer = 0 To mes.Length - 1
                        If mes(j) = cmbMes.Text Then
                            iMes = j + 1
                            Exit For
                        End If
                    Next

                    For i As Integer = 0 To dgvValorClasif.RowCount - 1
                        If dgvValorClasif.Item(4, i).Value = 1 Then

                            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                ' The subquery leaves out products already stored in
                                ' tblcostoclasif for the same value, so only newly added products
                                ' are listed.
                                dtmpPresentaciones = iCLSdevuelveDts.DevuelveDTS("cidprodu01,ccodigop01,cnombrep01", "MGW10005 M05", "where CSTATUSP01=1 and CTIPOPRO01=1 and " & sCampo & "=" & dgvValorClasif.Item(5, i).Value & "and M05.CIDPRODU01 not in (select idprodu01 from tblcostoclasif where idvalorcla=" & dgvValorClasif.Item(5, i).Value & ")", 0).Tables(0)
                            Else
                                dtmpPresentaciones = iCLSdevuelveDts.DevuelveDTS("CIDPRODUCTO,CCODIGOPRODUCTO,CNOMBREPRODUCTO", "admProductos M05", "where CSTATUSPRODUCTO=1 and CTIPOPRODUCTO=1 and " & sCampo & "=" & dgvValorClasif.Item(5, i).Value & "and M05.CIDPRODUCTO not in (select idproducto from tblcostoclasif where idvalorcla=" & dgvValorClasif.Item(5, i).Value & ")", 0).Tables(0)
                            End If
                            If dtmpPresentaciones.Rows.Count > 0 Then
                                Label31.Text = "Captura de productos nuevos"
                                dgvMp.Rows.Add("", ">> " & dgvValorClasif.Item(1, i).Value)
                                dgvMp.Rows(dgvMp.RowCount - 1).DefaultCellStyle.BackColor = Color.SteelBlue

                                For m As Integer = 0 To dtmpPresentaciones.Rows.Count - 1
                                    dgvMp.Rows.Add(dtmpPresentaciones(m)(1).ToString().Trim(), dtmpPresentaciones(m)(2).ToString().Trim(), FormatNumber(0, OdbConnection.iDecimalesUnidades), dtmpPresentaciones(m)(0).ToString().Trim(), dgvValorClasif.Item(5, i).Value)
                                Next
                            End If
                        End If
                    Next
                    ' Any listed row enlarges the form, moves the panel down and disables the menu
                    ' until the new products are captured. Only in this case is sTipo set to
                    ' "existente".
                    If dgvMp.RowCount > 0 Then
                        Me.Size = New System.Drawing.Size(1024, 700)
                        Me.pnlMP.Location = New System.Drawing.Point(17, 403)
                        tsMenu.Enabled = False
                        pnlMP.Visible = True
                        sTipo = "existente"
                    Else
                        ' With nothing new to capture, the panel stays hidden and sTipo is not
                        ' changed here.
                        Me.Size = New System.Drawing.Size(800, 650)
                    End If
                End If
                ' The current month becomes the default on both paths, but this line is not
                ' reached when loading stopped at the configuration prompt.
                cmbMes.Text = mes(Now.Month - 1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the distribution panel and disables the menu while it is shown, then reloads the
    ''' service list from scratch.
    ''' </summary>
    Private Sub tsbGenerar_Click(sender As Object, e As EventArgs) Handles tsbGenerar.Click

        pnlDistri.Location = New System.Drawing.Point(241, 116)
        pnlDistri.Visible = True
        tsMenu.Enabled = False
        dgvProrrateo.Rows.Clear()
        llenarServicio()
    End Sub
    ''' <summary>
    ''' Fills the services grid with products that have at least one factor assigned.
    ''' </summary>
    Private Sub llenarServicio()
        Dim dtSer As DataTable

        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            ' The inner join keeps only services present in tblfactorServ, and the group by
            ' collapses repeated factor rows into one line per service.
            dtSer = iCLSdevuelveDts.DevuelveDTS("CCODIGOP01,CNOMBREP01,CIDPRODU01", "tblfactorServ PS inner join mgw10005 M05 on PS.idservicio=M05.CIDPRODU01", "group by CCODIGOP01,CNOMBREP01,CIDPRODU01", 1).Tables(0)
        Else
            dtSer = iCLSdevuelveDts.DevuelveDTS("CCODIGOPRODUCTO,CNOMBREPRODUCTO,CIDPRODUCTO", "tblfactorServ PS inner join admProductos M05 on PS.idservicio=M05.CIDPRODUCTO", "group by CCODIGOPRODUCTO,CNOMBREPRODUCTO,CIDPRODUCTO", 1).Tables(0)
        End If

        dgvServicios.Rows.Clear()
        If dtSer.Rows.Count > 0 Then
            For i As Integer = 0 To dtSer.Rows.Count - 1
                ' Each row holds code, name, a tick icon, product id, "1" and a zero amount
                ' formatted with the configured decimals.
                dgvServicios.Rows.Add(dtSer(i)(0).ToString(), dtSer(i)(1), My.Resources.tick, dtSer(i)(2), "1", FormatNumber(0, OdbConnection.iDecimalesUnidades))
            Next
            ' Focus starts on column 5 (Importe) of the first row. This runs only when at least one service
            ' exists, because Rows(0) would fail on an empty grid.
            dgvServicios.CurrentCell = dgvServicios.Rows(0).Cells(5)
        Else
            ' MsgBox style 1 shows OK and Cancel buttons, and the services grid is left empty
            ' either way.
            MsgBox("Debes de asignar factor a los servicios", 1)
        End If

    End Sub

End Class
