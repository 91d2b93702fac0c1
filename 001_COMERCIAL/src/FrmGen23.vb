''' <summary>
''' Empties a fixed list of database tables after checking the current user's password and asking
''' for confirmation. The toolbar item and the button both run the same routine. That routine first
''' calls ValidaUsuario, which points the shared connection at a lookup database to read the stored
''' key and then points it back at the company path. Only after a match and a Yes answer does it
''' send one "delete from" statement per table, moving the progress bar as it goes.
''' </summary>
Public Class FrmGen23

    Dim IClsConfiguraControl As New CLSConfiguraControl
    Dim ICLSLlenaControl As New CLSLlenaControl
    Dim iClsDevuelveDts As New CLSdevuelveDts
    Dim IClsManttoTablas As New ClsManttoTablas

    Private Sub FrmGen23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sets the window title and the standard form layout before the message area and
            ' progress bar are reset.
            IClsConfiguraControl.InicializaForm(Me, "Saldo Cero")
            Me.BackColor = System.Drawing.SystemColors.Control

            ' An empty text clears whatever message the info label and picture were showing.
            ICLSLlenaControl.Mensaje(LblInfo, picMensajes, "")

            ProgressBar1.Value = 0
            ' Starts unchecked, so by default the twelve optional tables are not deleted.
            chkIng.Checked = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnConcepto_Click(sender As Object, e As EventArgs) Handles btnConcepto.Click
        saldoCero()
    End Sub

    Private Sub saldoCero()

        Dim bAcceso As Byte
        ' The typed key is trimmed before it is compared. A nonzero result means the key matched;
        ' a zero result stops here with no prompt and no deletes.
        bAcceso = ValidaUsuario(Trim(mskAcceso.Text))
        If bAcceso Then

            Dim tabla As String() = {"seguimiento",
                                     "seguimientolog",
                                     "planea_produccion",
                                     "transacciodocto",
                                     "transacciomovi",
                                     "acumuladolotestk",
                                     "tblReservado",
                                     "tblmovcostos",
                                     "doc_embarque",
                                     "mov_embarque",
                                         "log_entregas_parciales",
                                         "subproducto",
                                         "tblActividades",
                                         "tblasignacion",
                                         "tblcapamov",
                                         "tblcostosgraltk",
                                         "tblcostunidmtks",
                                         "tbldetallecostostk",
                                         "tblgextras",
                                         "tblmaxmintk",
                                         "tblmonext",
                                         "tbloperarios",
                                         "tblprorrateoop",
                                         "tblsegcostoetks",
                                         "tiempos_de_liberacion",
                                         "mails",
                                         "tblcalendario",
                                         "cat_sustitutos",
                                         "cat_unidades",
                                         "dias_no_laborales",
                                         "fecha_cliente",
                                         "lista_v2",
                                         "lista",
                                         "listaprecio",
                                         "log_precios",
                                         "log_precios_v2",
                                         "log_reprograma",
                                         "moldeintegrador",
                                         "planeaseries",
                                         "seguiprod",
                                         "sustitucionmulti",
                                         "tblasignagto",
                                         "tblbitacora",
                                         "tblbitacora_cupones",
                                         "tblcapturaoper",
                                         "tblconcepgastostks",
                                         "tblconceptos_improductivos",
                                         "tblconceptosgastos",
                                         "tblcostoclasif",
                                         "tblcostosetks",
                                         "tblcupones",
                                         "tbldepartamentos",
                                         "tbldistribucion",
                                         "tblestruccaracteristicas",
                                         "tbletiqueta",
                                         "tblfactorserv",
                                         "tblmarbetes",
                                         "tblmovext",
                                         "tblmovext",
                                         "tblplaneamov",
                                         "tkscaract_valor",
                                         "tkscaracteristicas",
                                         "tksclienprod",
                                         "tksvalorcaracteristicas"
            }

            ' Copies the fixed array into a list so the optional tables can be appended after it.
            ' Deletion follows list order, so the optional tables are always emptied last.
            Dim listadoTablas As New List(Of String)(tabla)

            ' When the checkbox is ticked, twelve more tables join the list, such as processes,
            ' machines, molds, formulas and shifts.
            If chkIng.Checked Then
                listadoTablas.Add("procesos")
                listadoTablas.Add("maquinas")
                listadoTablas.Add("moldes")
                listadoTablas.Add("grupos")
                listadoTablas.Add("moldes_maquina")
                listadoTablas.Add("estruc_producto")
                listadoTablas.Add("tblformuladocto")
                listadoTablas.Add("tblformulas")
                listadoTablas.Add("tblnombreformula")
                listadoTablas.Add("tblvalorformula")
                listadoTablas.Add("tblturnos")
                listadoTablas.Add("unidad_conversion")

            End If

            Dim resultado As MsgBoxResult
            resultado = MsgBox("Estas a punto de eliminar datos ¿Deseas continuar?", vbYesNo + vbQuestion, "Confirmar eliminación")

            ' Only a Yes answer reaches the delete loop; No, or any other result, leaves the data
            ' untouched.
            If resultado <> vbNo Then
                If resultado = vbYes Then
                    ProgressBar1.Visible = True
                    ProgressBar1.Value = 0
                    ProgressBar1.Maximum = 100
                    ' Uses a 1-based counter so the percentage reaches exactly 100 on the last
                    ' table, while the list index is shifted back by one.
                    For i = 1 To listadoTablas.Count
                        IClsManttoTablas.operacion("delete from " & listadoTablas(i - 1))
                        ' The percentage is table number times 100 divided by the count. With 80
                        ' tables, the 40th sets 50 and the 80th sets 100, so the value never
                        ' passes Maximum.
                        ProgressBar1.Value = (i * 100) / listadoTablas.Count
                    Next i
                    ' This message appears only after every delete statement in the loop has been
                    ' sent.
                    ICLSLlenaControl.Mensaje(LblInfo, picMensajes, "Se han eliminado los registros", 1)



                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the typed key equals the stored key for the logged-in user. Before
    ''' returning, it always reconnects to the company path it started from.
    ''' </summary>
    Friend Function ValidaUsuario(ByRef sUsuario As String)
        Dim bDatosCorrectos As Byte = False
        Dim sRuta As String = FrmPrincipal.PRutaEmpresa
        Dim sBase As String

        If sTipoSistema = "AdminPAQ" Then
            ' Keeps everything before the last backslash of the company path. For example,
            ' "C:\Emp\Empresa1" has its last backslash at index 6, so Mid takes six characters and
            ' gives "C:\Emp". The path must contain a backslash, because Mid rejects the negative
            ' length that LastIndexOf returns when none is found.
            sBase = Mid(sRuta, 1, sRuta.LastIndexOf("\"))
        Else
            If sTipoSistema = "LORLEREL I COMERCIAL" Then
                sBase = "CompacWAdmin"
            Else
                sBase = sBaseDatos
            End If
        End If

        ' Points the shared connection at the chosen base so the key table can be read from it.
        CreaConnection(sBase, sTipoSistema)
        ' Reads the "clave" column from tbl00001tk for the row whose iduser matches
        ' FrmPrincipal.Susuario, trims it, and compares it with the typed text.
        If sUsuario = Trim(iClsDevuelveDts.DevuelveValor("clave", "tbl00001tk",
                     "where iduser=" & FrmPrincipal.Susuario, "S")) Then
            bDatosCorrectos = True
            ICLSLlenaControl.Mensaje(LblInfo, picMensajes, "")
        Else

            ' On a mismatch the warning is shown, and the key box gets focus with its text
            ' selected so the user can retype it at once.
            ICLSLlenaControl.Mensaje(LblInfo, picMensajes, "Contraseña incorrecta", 3)
            mskAcceso.Focus()
            mskAcceso.SelectAll()
            bDatosCorrectos = False
        End If
        ' Restores the connection to the company path whatever the outcome of the comparison.
        CreaConnection(sRuta, sTipoSistema)
        Return bDatosCorrectos

    End Function

    Private Sub FrmGen23_HandleDestroyed(sender As Object, e As EventArgs) Handles MyBase.HandleDestroyed
        ' Disposes the form once its window handle is gone, unless disposal is already under way.
        If Not Disposing Then Me.Dispose()
    End Sub

    Private Sub tstConsulta_Click(sender As Object, e As EventArgs) Handles tstConsulta.Click
        saldoCero()
    End Sub

    Private Sub tstSalir1_Click(sender As Object, e As EventArgs) Handles tstSalir1.Click
        Me.Close()
    End Sub
End Class
