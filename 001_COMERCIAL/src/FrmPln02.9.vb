' Suspends the order line selected in grdPartidas. It rejects grouped lines, then splits the combo
' text into document type and series and reads the line number out of sLote. It then looks up the
' line's follow-up state. Only in state 3 or 4, with no MRP run, a confirmation and a valid access
' code does it log the suspension and zero the line's amount in the ERP tables. Any exception is
' caught and its message shown, leaving any update already sent in place.
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form


    Private Sub cmdSuspender_Click(sender As Object, e As EventArgs) Handles cmdSuspender.Click
        ' Stays 0 when the state query returns no row, so the suspension branch is then skipped.
        Dim iEstadoSuspension As Int16
        Try
            Dim nConsecLote As Integer
            Dim iFolio As Integer
            Dim sSerieAba As String
            Dim sSerieTemp As String
            Dim lbUbicar As String
            Dim lId As String
            Dim OrdenCompraBO As Integer
            Dim band As Byte
            If SelOrden() Then
                Exit Sub
            End If
            ' A value of 1 or more marks a grouped order. Text that is not numeric throws, and
            ' the catch below reports it.
            OrdenCompraBO = Trim(grdPartidas.CurrentRow.Cells("MOVDESTINO").Value)
            ' A grouped line stops here. Otherwise the message area is cleared with an empty text
            ' and code 0.
            If OrdenCompraBO >= 1 Then
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "No se puede Suspender una orden agrupada... ", 2)
                Exit Sub
            Else
                ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "", 0)
            End If

            iFolio = grdPartidas.CurrentRow.Cells("orden").Value
            sSerieAba = cboOrdenP.Text.Trim
            sSerieTemp = ""
            ' Keeps the text after the first ">". With no ">", IndexOf gives -1, so the whole text
            ' is kept. Example: "12ABC->P_X" becomes "P_X".
            sSerieAba = sSerieAba.Substring(sSerieAba.IndexOf(">") + 1)
            Dim tipodOC As Boolean = sSerieAba.Contains("_")
            ' Splits at the first underscore into type and series: "P_X" gives sSerieAba "P" and
            ' sSerieTemp "X". Without an underscore the series stays empty.
            If tipodOC = True Then
                sSerieTemp = sSerieAba.Substring(sSerieAba.IndexOf("_") + 1)
                sSerieAba = sSerieAba.Substring(0, sSerieAba.IndexOf("_"))
            End If
            ' The concept key is the marker searched for in sLote to find the line number.
            lbUbicar = ICLSDevuelveDts.DevuelveValor("clave", "tblconceptostk", "where ident=3 and ctipodoc=1000", "S").Trim
            ' Reads the 2 characters after the concept key inside sLote as the line number. A
            ' missing key or a short lot throws.
            nConsecLote = sLote.Substring(sLote.IndexOf(lbUbicar) + 1, 2)
            '----------------------------------------------------sirve para buscar si ya fue cancelado el concepto
            sEstadoPedido = ICLSDevuelveDts.DevuelveDTS("Clave, Ident", "tblconceptostk TC inner join seguimiento S on TC.ident=S.estado", " where S.cFolio=" & iFolio & " and ctipodoc=10 and tipodoc='" & TextoSql(sSerieAba) & "' and partida=" & nConsecLote & " and s.serie='" & TextoSql(sSerieTemp) & "'", 0).Tables(0)
            ' Only the first row is used, for the state label and the state code.
            If sEstadoPedido.Rows.Count >= 1 Then
                lblEstadoM.Text = Trim(sEstadoPedido.Rows(0)("Clave"))
                iEstadoSuspension = sEstadoPedido.Rows(0)("Ident")
            End If
            lId = cboOrdenP.Text.Trim
            If iEstadoSuspension = 3 Or iEstadoSuspension = 4 Then
                Dim Whe As String = Nothing
                If lId.Contains("_") Then
                    Whe = "'_'+RTRIM(LTRIM(seriedoc))"
                Else
                    Whe = "''"
                End If
                ' Rebuilds the full combo text from Planea_Produccion columns, adding "_" plus
                ' seriedoc only when the combo text has an underscore. band is 1 when a matching
                ' row has Mrp greater than 0.
                band = ICLSDevuelveDts.DevuelveBand("mrp", "Planea_Produccion", " Where RTRIM(LTRIM(str(Orden)))+RTRIM(LTRIM(folio))+'->'+RTRIM(LTRIM(tipodoc))+" & Whe & "='" & TextoSql(lId) & "' and Mrp>0")
                If band = 1 Then
                    MessageBox.Show("La Orden no se puede borrar, el MRP ya ha sido ejecutado para este pedido, o ya tiene salidas de MP", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Only Yes continues. No and Cancel end silently, and No is the default button.
                If MessageBox.Show("¿El motivo de Suspensión es el correcto?", "Petición de Suspensión", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If iEstadoSuspension = 3 Or iEstadoSuspension = 4 Then
                        Dim bValida As Byte
                        ' Any result other than 1 ends the handler with no change and no message
                        ' from this method.
                        bValida = ValidaUsuario(Trim(mskAcceso.Text))
                        If bValida = 1 Then
                            Dim iMotivo As Integer
                            Dim EstadoActual As Int16
                            iMotivo = CboMotivoS.SelectedValue
                            EstadoActual = 7
                            nConsecLote = sLote.Substring(sLote.IndexOf(lbUbicar) + 1, 2)
                            ' Writes the suspension log for document type 10 with the motive
                            ' chosen in CboMotivoS and the line number.
                            IClsManttoTablas.mtoSeguimientoLog(iFolio, 10, 0, iMotivo, "", ".F.", ".F.", sSerieAba, txtSerieDoc.Text, nConsecLote)
                            ' Clears explo on every follow-up row of this folio, type and series,
                            ' not only the suspended line.
                            IClsManttoTablas.operacion("update seguimiento set explo=0 where cfolio=" & iFolio & " and tipodoc='" & TextoSql(sSerieAba) & "' and SERIE='" & TextoSql(sSerieTemp) & "' and tipodoc='" & TextoSql(sSerieAba) & "'")
                            ' Re-reads the state after logging so the label below shows the new
                            ' state.
                            sEstadoPedido = ICLSDevuelveDts.DevuelveDTS("Clave, Ident", "tblconceptostk TC inner join seguimiento S on TC.ident=S.estado", " where S.cFolio=" & iFolio & " and ctipodoc=10 and S.tipodoc='" & TextoSql(sSerieAba) & "' and serie='" & TextoSql(sSerieTemp) & "' and partida=" & nConsecLote, 0).Tables(0)
                            ' Only type "P" zeroes the amount in the AdminPAQ or adm tables. Every
                            ' other type zeroes costo in transacciomovi.
                            If sSerieAba = "P" Then
                                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                                    IClsManttoTablas.operacion("update mgw10010 set cimporte01=0 where cidmovim01=" & ICLSDevuelveDts.DevuelveValor("M10.cidmovim01", "mgw10008 M08 inner join mgw10010 M10 on M08.ciddocum01=M10.ciddocum01 inner join mgw10006 M06 on M06.cidconce01=m08.cidconce01",
                                                           "where CFOLIO=" & iFolio & "and CSERIEDO01='" & TextoSql(sSerieTemp) & "' and M06.CCODIGOC01='" & TextoSql(txtCodConcep.Text) & "' and M10.CNUMEROM01=" & CStr(nConsecLote * 5), "I"))
                                Else
                                    ' The adm tables match CNUMEROMOVIMIENTO against the line
                                    ' number itself, without the factor of 5.
                                    IClsManttoTablas.operacion("update adm" &
                                                           "Movimientos set CIMPORTEEXTRA1=0 where CIDMOVIMIENTO=" & ICLSDevuelveDts.DevuelveValor("M10.CIDMOVIMIENTO", "adm" & "Documentos M08 inner join adm" & "Movimientos M10 on M08.CIDDOCUMENTO=M10.CIDDOCUMENTO inner join adm" & "Conceptos M06 on M06.CIDCONCEPTODOCUMENTO=m08.CIDCONCEPTODOCUMENTO",
                                                           "where CFOLIO=" & iFolio & "and CSERIEDOCUMENTO='" & TextoSql(sSerieTemp) & "' and M06.CCODIGOCONCEPTO='" & TextoSql(txtCodConcep.Text) & "' and CNUMEROMOVIMIENTO=" & CStr(nConsecLote), "I"))
                                End If
                            Else
                                ' Looks up the movement of concept OP by folio, series and line
                                ' times 5, then sets its cost to 0.
                                IClsManttoTablas.operacion("update transacciomov" &
                                                           "i set costo=0 where idmovi=" & ICLSDevuelveDts.DevuelveValor("idmovi", "transacciodocto M08 inner join transacciomovi M10 on M08.iddocto=m10.iddocto",
                                                           "where M08.concep='OP' and folio=" & CStr(iFolio) & " and serie='" & TextoSql(sSerieTemp) & "' and consec=" & CStr(nConsecLote * 5), "I"))
                            End If
                            If sEstadoPedido.Rows.Count >= 1 Then
                                lblEstadoM.Text = Trim(sEstadoPedido.Rows(0)("Clave"))
                                iEstadoSuspension = sEstadoPedido.Rows(0)("Ident")
                            End If
                        End If
                    Else
                        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "El pedido se encuentra en otro estado de responsabilidad", 227)
                    End If
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal: a'b becomes a''b.
    ''' Nothing returns an empty string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal sValor As String) As String
        If sValor Is Nothing Then
            Return ""
        End If
        Return sValor.Replace("'", "''")
    End Function
End Class
