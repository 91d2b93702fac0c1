' Writes cost-distribution rows from the prorrateo grid into tblDistribucion, and shows or hides
' the distribution panel and the classification checklist. Saving first removes the unsaved folio
' 0 rows for the given date and order level, then walks the grid. A grid row without a service key
' sets the product id that the following rows with a key use. Date literals and catalog tables
' depend on OdbConnection.sTipoSistema: AdminPAQ gets {^yyyy/MM/dd} literals and mgw10005, and any
' other system gets quoted dates and admproductos.
Option Strict Off
Option Explicit On
Imports System.Data.Odbc
Imports Newtonsoft.Json
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Librerias.ValidandoPAQv1.ValidadorPAQ

Partial Public Class FrmCos12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Concatenating with an empty string turns Nothing into empty text, and doubling each single
    ''' quote lets the value sit inside a quoted SQL literal, so O'Brien becomes O''Brien.
    ''' </summary>
    Private Function LimpiaTexto(ByVal valor As Object) As String
        Return (valor & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' dfecha2 and sNivel only select which folio 0 rows are deleted; each inserted row takes its
    ''' Ordenpro from that grid row's OP cell instead.
    ''' </summary>
    Private Sub guardar(ByVal dfecha2 As Date, ByVal sNivel As String)
        Dim sQuery As String = Nothing
        Dim sProducto As String = Nothing
        If dgvProrrateo.RowCount > 1 Then
            ' Deleting the existing unsaved rows for this date and level first means that saving
            ' the same distribution twice replaces the rows rather than adding them again.
            If iCLSdevuelveDts.DevuelveValor("count(folio)", "tblDistribucion", "where fecha=" & If(OdbConnection.sTipoSistema = "AdminPAQ", "{^" & dfecha2.ToString("yyyy/MM/dd") & "}", "'" & dfecha2.ToString("yyyy-MM-dd") & " '") & " and folio=0" & "and Ordenpro='" & LimpiaTexto(sNivel) & "'", "I") > 0 Then
                iClsManttoTablas.operacion("delete from tblDistribucion where fecha=" & If(OdbConnection.sTipoSistema = "AdminPAQ", "{^" & dfecha2.ToString("yyyy/MM/dd") & "}", "'" & dfecha2.ToString("yyyy-MM-dd") & " '") & " and folio=0 " & "and Ordenpro='" & LimpiaTexto(sNivel) & "'")
            End If
            For x As Integer = 0 To dgvProrrateo.RowCount - 1
                If OdbConnection.sTipoSistema = "AdminPAQ" Then
                    OdbConnection.sFecha = "{^" & dfecha2.ToString("yyyy/MM/dd") & "}"
                Else
                    OdbConnection.sFecha = "'" & dfecha2.ToString("yyyy/MM/dd") & "'"
                End If
                ' A row with no service key only looks up the product id from cell 19. sProducto
                ' keeps that value for every later keyed row until another keyless row replaces
                ' it, so the order of the grid rows decides which product each service row is
                ' charged to.
                If dgvProrrateo.Item("Clave Servicio", x).Value Is Nothing Then
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sProducto = iCLSdevuelveDts.DevuelveValor("cidprodu01", "mgw10005", "where ccodigop01='" & LimpiaTexto(dgvProrrateo.Item(19, x).Value) & "'", "I").Trim
                    Else
                        sProducto = iCLSdevuelveDts.DevuelveValor("cidproducto", "admproductos", "where ccodigoproducto='" & LimpiaTexto(dgvProrrateo.Item(19, x).Value) & "'", "I").Trim
                    End If
                Else
                    If OdbConnection.sTipoSistema = "AdminPAQ" Then
                        sQuery = iCLSdevuelveDts.DevuelveValor("cidprodu01", "mgw10005", "where ccodigop01='" & LimpiaTexto(dgvProrrateo.Item(18, x).Value) & "'", "S").Trim
                    Else
                        sQuery = iCLSdevuelveDts.DevuelveValor("cidproducto", "admproductos", "where ccodigoproducto='" & LimpiaTexto(dgvProrrateo.Item(18, x).Value) & "'", "S").Trim
                    End If

                    ' The new unit cost adds the Kgs value spread per unit to the current unit
                    ' cost: Kgs 50, Cantidad 10 and Costo Un. 3 give 50 / 10 + 3 = 8.
                    Dim sNewCosto As String = CDbl(dgvProrrateo.Item("Kgs", x).Value / CDbl(dgvProrrateo.Item("Cantidad", x).Value)) + CDbl(dgvProrrateo.Item("Costo Un.", x).Value)

                    ' The row is stored with folio 0 and the Kgs value in costoord, and the new
                    ' cost is rounded to OdbConnection.iDecimalesUnidades decimals.
                    iClsManttoTablas.operacion("INSERT INTO tblDistribucion(folio,fecha,Ordenpro,idprodu01,idservic,cantidad,costouni,costoord,factor,resultad,composic,distribu,costonue) values(0," & OdbConnection.sFecha & ",'" & LimpiaTexto(dgvProrrateo.Item("OP", x).Value) & "'," & sQuery & "," & sProducto & "," & CDbl(dgvProrrateo.Item("Cantidad", x).Value) & "," & CDbl(dgvProrrateo.Item("Costo Un.", x).Value) & "," & CDbl(dgvProrrateo.Item("Kgs", x).Value) & "," & CDbl(dgvProrrateo.Item("Factor", x).Value) & "," & CDbl(dgvProrrateo.Item("sUnitario", x).Value) & "," & CDbl(dgvProrrateo.Item("subtotal", x).Value) & "," & CDbl(dgvProrrateo.Item("Total", x).Value) & "," & CDbl(FormatNumber(sNewCosto, OdbConnection.iDecimalesUnidades, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)) & ")")
                End If
            Next
        Else
            MsgBox("No hay datos existentes para el prorrateo",
                   vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Closes the distribution panel and turns the main toolbar back on.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        pnlDistri.Visible = False
        tsMenu.Enabled = True
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' While the checklist is shown, the service grid is locked and buttons 2, 5 and 3 are
        ' enabled; hiding the checklist reverses all of these.
        If chkLisClasif.Visible = False Then
            lblClasif.Visible = True
            chkLisClasif.Visible = True
            ' Clearing before refilling stops repeated openings from stacking duplicate items, and
            ' every item starts unchecked.
            chkLisClasif.Items.Clear()
            ToolStripButton2.Enabled = True
            ToolStripButton5.Enabled = True
            ToolStripButton3.Enabled = True
            dgvServicios.Enabled = False
            ' One item per classification value.
            For x As Integer = 0 To dgvValorClasif.Rows.Count - 1
                chkLisClasif.Items.Add(dgvValorClasif.Item("Valor", x).Value, False)
            Next
        Else
            lblClasif.Visible = False
            chkLisClasif.Visible = False
            ToolStripButton2.Enabled = False
            ToolStripButton5.Enabled = False
            ToolStripButton3.Enabled = False
            dgvServicios.Enabled = True
        End If
    End Sub

    Private Sub dgvValorClasif_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvValorClasif.CellContentClick

    End Sub

End Class
