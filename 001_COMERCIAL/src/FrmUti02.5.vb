' Drives a form whose toolbar switches between a normal state, with the menu and search panels
' enabled, and a configuration state that shows the configuration panel instead. The three panel
' flags live in the shared opc array and are copied onto the panels after each switch. Entering
' and accepting the configuration both copy the thirty checkboxes into bOpcChk, while cancelling
' only restores the normal state. A helper runs a query on ODBConnectionAdm and returns its
' REGRESO column as text.
Partial Public Class FrmUti02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns REGRESO from the first result row, or "0" when the query yields no rows or that
    ''' value is DBNull; any further rows are ignored.
    ''' </summary>
    Private Function devuelveValor(ByRef sCadSQL As String) As String
        Dim Regreso As String

        Dim DA As System.Data.OleDb.OleDbDataAdapter
        Dim DATA As New DataTable
        Dim DR As DataRow

        DA = New System.Data.OleDb.OleDbDataAdapter(sCadSQL, ODBConnectionAdm)
        DA.Fill(DATA)
        If DATA.Rows.Count > 0 Then
            DR = DATA.Rows(0)
            If IsDBNull(DR.Item("REGRESO")) Then
                Regreso = "0"
            Else
                Regreso = DR.Item("REGRESO")
            End If
        Else
            Regreso = "0"
        End If

        Return Regreso
    End Function

    ''' <summary>
    ''' 1 menú habilitado, 2 búsqueda de empresa habilitada, 3 panel de configuración visible.
    ''' </summary>
    Dim opc() As Boolean = {False, True, True, False}

    ''' <summary>
    ''' Index 0 is never read. These two methods only replace the array, so callers must still copy
    ''' its flags onto the panels.
    ''' </summary>
    Private Sub opcDerechosDisabled()
        opc = {False, False, False, True}
    End Sub

    Private Sub EnComunEnabled()
        opc = {False, True, True, False}
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        opcDerechosDisabled()

        ' Menu and search stay disabled while the configuration panel is shown, until the user
        ' accepts or cancels.
        pnlMenu.Enabled = opc(1)
        pnlBuscaProd.Enabled = opc(2)
        pnlConfig.Visible = opc(3)
        ' Checkbox states are already copied into bOpcChk when the panel opens.
        vaciarOpc()
    End Sub


    Private Sub tsbCancelarObserv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancelarObserv.Click
        ' Unlike accepting, cancelling leaves bOpcChk with the values captured when the panel was
        ' opened.
        Call EnComunEnabled()
        pnlMenu.Enabled = opc(1)
        pnlBuscaProd.Enabled = opc(2)
        pnlConfig.Visible = opc(3)
    End Sub

    Private Sub tstSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstSalir.Click
        Me.Close()
    End Sub

    Private Sub FrmUti02_HandleDestroyed(sender As Object, e As EventArgs)
        Me.Dispose()
    End Sub

    Private Sub tsbAceptarObserv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAceptarObserv.Click
        Try
            ' vaciarOpc reports its own errors, so the panels are still restored even if copying
            ' fails.
            vaciarOpc()
            EnComunEnabled()

            pnlMenu.Enabled = opc(1)
            pnlBuscaProd.Enabled = opc(2)
            pnlConfig.Visible = opc(3)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub vaciarOpc()
        Try
            ' chk01 maps to index 0 and chk30 to index 29. If one assignment throws, the remaining
            ' ones are skipped and earlier ones stay written.
            bOpcChk(0) = chk01.Checked
            bOpcChk(1) = chk02.Checked
            bOpcChk(2) = chk03.Checked
            bOpcChk(3) = chk04.Checked
            bOpcChk(4) = chk05.Checked
            bOpcChk(5) = chk06.Checked
            bOpcChk(6) = chk07.Checked
            bOpcChk(7) = chk08.Checked
            bOpcChk(8) = chk09.Checked
            bOpcChk(9) = chk10.Checked
            bOpcChk(10) = chk11.Checked
            bOpcChk(11) = chk12.Checked
            bOpcChk(12) = chk13.Checked
            bOpcChk(13) = chk14.Checked
            bOpcChk(14) = chk15.Checked
            bOpcChk(15) = chk16.Checked
            bOpcChk(16) = chk17.Checked
            bOpcChk(17) = chk18.Checked
            bOpcChk(18) = chk19.Checked
            bOpcChk(19) = chk20.Checked
            bOpcChk(20) = chk21.Checked
            bOpcChk(21) = chk22.Checked
            bOpcChk(22) = chk23.Checked
            bOpcChk(23) = chk24.Checked
            bOpcChk(24) = chk25.Checked
            bOpcChk(25) = chk26.Checked
            bOpcChk(26) = chk27.Checked
            bOpcChk(27) = chk28.Checked
            bOpcChk(28) = chk29.Checked
            bOpcChk(29) = chk30.Checked
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
