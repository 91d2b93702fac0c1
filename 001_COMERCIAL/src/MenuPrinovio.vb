''' <summary>
''' The shortcut editor: the entries of tksmenu available and in use (at most eight, the main
''' window's toolbar in slot order); Modificar turns editing on, Guardar saves the slots.
''' </summary>
Public Class MenuPrinovio

    Dim aem As New ClsAEM
    Dim bol As Boolean
    Dim imagen As Image
    Dim nombre, id As String

    Private Sub MenuPrinovio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgv_dispo.Rows.Clear()
        dgv_usados.Rows.Clear()
        aem.PStrRutaDatos = FrmPrincipal.PRutaEmpresa
        aem.LlenaCatalogo(lblMensajes, picMensajes, dgv_aux, dgv_dispo, dgv_usados, bol)
        aem.bandera(pbagr, pbelim, dgv_dispo, dgv_usados, tstGuardar, tstModificar, bol)
    End Sub

    Private Sub tstModificar_Click(sender As Object, e As EventArgs) Handles tstModificar.Click
        bol = True
        aem.bandera(pbagr, pbelim, dgv_dispo, dgv_usados, tstGuardar, tstModificar, bol)
    End Sub

    Private Sub tstGuardar_Click(sender As Object, e As EventArgs) Handles tstGuardar.Click
        aem.GuardarAccesos(dgv_usados, dgv_dispo, bol)
        aem.bandera(pbagr, pbelim, dgv_dispo, dgv_usados, tstGuardar, tstModificar, bol)
    End Sub

    Private Sub pbagr_Click(sender As Object, e As EventArgs) Handles pbagr.Click
        If dgv_dispo.CurrentRow Is Nothing Then Exit Sub
        aem.ItemSeleccD(dgv_dispo, nombre, id)
        aem.PasaDatoDerecha(dgv_dispo, dgv_usados, imagen, nombre, id)
    End Sub

    Private Sub pbelim_Click(sender As Object, e As EventArgs) Handles pbelim.Click
        aem.ItemSeleccU(dgv_usados, nombre, id)
        aem.PasaDatoIzquierda(dgv_dispo, dgv_usados, imagen, nombre, id)
    End Sub

End Class
