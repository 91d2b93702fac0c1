' Prepares the planning form: on load it fills the reason combos, locks the controls, reads the
' code, name and id of concept 2, and then loads the rest of the data on a background worker. When
' the form is torn down, it closes FrmGen09 and disposes the worker.
Imports System.Data.SqlClient
Imports System.IdentityModel.Tokens
Imports System.Security.Cryptography
Imports ExpandableDataGridView.ExpandableDataGridView
Imports Microsoft.ReportingServices
Imports TreeListView
Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region
#Region "Eventos FrmPln02"
    Private Sub FrmPln02_Disposed(sender As Object, e As EventArgs)
        ' FrmGen09 is closed only when it is showing.
        If FrmGen09.Visible Then
            FrmGen09.Close()
        End If
    End Sub
    Private Sub FRMPLN02_HandleDestroyed(sender As Object, e As EventArgs)
        ' The worker is disposed before the form itself.
        bgwPedidos.Dispose()
        Me.Dispose()
    End Sub
    Private Sub FRMPLN02_Load(sender As Object, e As System.EventArgs)
        Try

            Me.ICLSConfiguraControl.InicializaForm(Me, "Planeación")
            ' The wait message is posted before the combo and concept queries run.
            Me.ICLSLlenaControl.Mensaje(Mensajes, Mensaje, "Espere un momento... Proceso activo", 0)
            ' Each combo gets the DESCRIP and ident columns from tblconceptostk, filtered by
            ' ctipodoc and clave and sorted by description.
            Me.ICLSLlenaControl.llenaCombo(Me.cboMotivoHE, "DESCRIP, ident", "tblconceptostk", " where ctipodoc=71 and clave='PNOP' order by Descrip asc")

            Me.ICLSLlenaControl.llenaCombo(Me.CboMotivoS, "DESCRIP, ident", "tblconceptostk", " where ctipodoc=40 and clave='V' order by Descrip asc")

            Me.ICLSLlenaControl.BloqueaControl(Me, 0)
            ' An AdminPAQ system reads mgw10006, and any other value reads admConceptos. Both
            ' branches read concept id 2.
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                txtCodConcep.Text = ICLSDevuelveDts.DevuelveValor("ccodigoc01", "mgw10006", "WHERE cidconce01=2", "S").Trim
                txtDesConcep.Text = ICLSDevuelveDts.DevuelveValor("cnombrec01", "mgw10006", "WHERE cidconce01=2", "S").Trim
                sIdConcep = ICLSDevuelveDts.DevuelveValor("cidconce01", "mgw10006", "WHERE cidconce01=2", "S").Trim
            Else
                txtCodConcep.Text = ICLSDevuelveDts.DevuelveValor("CCODIGOCONCEPTO", "admConceptos", "where CIDCONCEPTODOCUMENTO=2", "S").Trim
                txtDesConcep.Text = ICLSDevuelveDts.DevuelveValor("CNOMBRECONCEPTO", "admConceptos", "where CIDCONCEPTODOCUMENTO=2", "S").Trim
                sIdConcep = ICLSDevuelveDts.DevuelveValor("CIDCONCEPTODOCUMENTO", "admConceptos", "where CIDCONCEPTODOCUMENTO=2", "S").Trim
            End If
            ' RunWorkerAsync throws if the worker is still busy, and the Catch below would report
            ' that.
            bgwPedidos.RunWorkerAsync()
        Catch ex As Exception
            ' A failure at any earlier step skips the steps after it, so the worker never starts.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub bgwPedidos_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwPedidos.DoWork
        cargarDatos()
    End Sub
#End Region
End Class
