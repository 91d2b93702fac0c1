Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Limpia los datos de la orden y del renglón al cambiar de orden.
    ''' </summary>
    Private Sub LimpiaDatos()
        txtFechaE.Text = ""
        txtobservaciones.Text = ""
        lblEstadoM.Text = ""
        TxtTotal.Text = ""
        txtProducir.Text = ""
        txtReservados.Text = ""
        txtCantidadP.Text = ""
        txtCantidadp_Ant.Text = ""
        txtMRP.Text = ""
        txtRH.Text = ""
        TxtRecursoHumano.Text = ""
        txtHTotales.Text = ""
        txtDTotales.Text = ""
        txtTAdicional.Text = ""
        txtTMuerto.Text = ""
        txtSufijo.Text = ""
        txtTurnoI.Text = ""
        txtTurnoF.Text = ""
        chkNoLaboral.Checked = False
        chkTCambioM.Checked = False
        ICLSLlenaControl.LimpiaCombo(cboMolde, dttMoldesNomb)
        cboMolde.Text = ""
        txtMolde.Text = ""
        ICLSLlenaControl.LimpiaCombo(cboMaquina, dttMaquinasNomb)
        cboMaquina.Text = ""
        txtMaquina.Text = ""
        LimpiaTiempos()
        LimpiaMensaje()
    End Sub

    ''' <summary>
    ''' Vacía el grid de partidas.
    ''' </summary>
    Private Sub limpiaGridArr()
        grdPartidas.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Limpia el ciclo de la máquina: días, turnos, grupo y piezas por hora.
    ''' </summary>
    Private Sub LimpiaTiempos()
        txtdSemana.Text = "0"
        txtturnos.Text = "0"
        txtTurnoE.Text = "0"
        txtDiaAdicional.Text = "0"
        txtGturnos.Text = ""
        txtIdGTurnos.Text = "0"
        txtpxHora.Text = "0"
    End Sub

    Private Sub LimpiaMensaje()
        ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "")
    End Sub

    ''' <summary>
    ''' Un ciclo vacío del panel de fechas toma el del renglón planeado.
    ''' </summary>
    Private Sub GuardarTurno()
        If txtTurnI2.Text.Trim = "" Then txtTurnI2.Text = txtTurnoI.Text
        If txtTurnF2.Text.Trim = "" Then txtTurnF2.Text = txtTurnoF.Text
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub tstSalir_Click(sender As Object, e As EventArgs) Handles tstSalir.Click
        Me.Close()
    End Sub

End Class
