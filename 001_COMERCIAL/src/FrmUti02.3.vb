' Sets up a catalog-migration form. On load it counts the rows of each table listed in sTablas,
' then enables and pre-checks the matching checkbox when that table has data and disables and
' clears it when it is empty, and calls vaciarOpc last. The search button reads two settings
' through iRegistroAdminPaq and opens an OLE DB connection to the data folder they name. It lists
' the companies in MGW00001 and lets the user pick one through ICLSConfiguraControl.BuscaF3. The
' chosen company's name and data path come back through the fields of FrmGen002_Busquedas into
' txtCodigoP and txtRuta, and the connection is closed when the search ends.
Imports p_LORLEREL_i
Imports System.Data.OleDb

Partial Public Class FrmUti02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, so the checkbox states set here are the first selection the
    ''' user sees, with empty tables locked out.
    ''' </summary>
    Private Sub FrmUti02_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ICLSConfiguraControl.InicializaForm(Me, "Migración de catálogos")
        ' Length counts every element of the two-dimensional sTablas, so halving it gives the row
        ' count when each row holds two entries; for example 56 elements give 28 rows and iT runs
        ' from 0 to 27.
        For iT As Integer = 0 To CInt(sTablas.Length / 2) - 1
            ' Each pass runs one COUNT(*) on the table named in column 0 of the current row. A
            ' count above zero maps to 2 and zero maps to 1, and only the value 2 is tested below.
            Dim iValor As Integer = If(CInt(ICLSdevuelveDts.DevuelveValor("COUNT(*)", sTablas(iT, 0), "", "S")) > 0, 2, 1)
            ' Row position maps one-to-one to a checkbox, so row 0 drives chk01 and row 27 drives
            ' chk28. With no Case Else, rows past the 28th are still counted but change no
            ' control.
            Select Case iT + 1
                Case 1
                    ' Every case below follows the same pattern: a table with rows is enabled and
                    ' checked, and an empty one is disabled and unchecked so it cannot be chosen.
                    If iValor = 2 Then
                        chk01.Enabled = True
                        chk01.Checked = True
                    Else
                        chk01.Enabled = False
                        chk01.Checked = False
                    End If
                Case 2
                    If iValor = 2 Then
                        chk02.Enabled = True
                        chk02.Checked = True
                    Else
                        chk02.Enabled = False
                        chk02.Checked = False
                    End If
                Case 3
                    If iValor = 2 Then
                        chk03.Enabled = True
                        chk03.Checked = True
                    Else
                        chk03.Enabled = False
                        chk03.Checked = False
                    End If
                Case 4
                    If iValor = 2 Then
                        chk04.Enabled = True
                        chk04.Checked = True
                    Else
                        chk04.Enabled = False
                        chk04.Checked = False
                    End If
                Case 5
                    If iValor = 2 Then
                        chk05.Enabled = True
                        chk05.Checked = True
                    Else
                        chk05.Enabled = False
                        chk05.Checked = False
                    End If
                Case 6
                    If iValor = 2 Then
                        chk06.Enabled = True
                        chk06.Checked = True
                    Else
                        chk06.Enabled = False
                        chk06.Checked = False
                    End If
                Case 7
                    If iValor = 2 Then
                        chk07.Enabled = True
                        chk07.Checked = True
                    Else
                        chk07.Enabled = False
                        chk07.Checked = False
                    End If
                Case 8
                    If iValor = 2 Then
                        chk08.Enabled = True
                        chk08.Checked = True
                    Else
                        chk08.Enabled = False
                        chk08.Checked = False
                    End If
                Case 9
                    If iValor = 2 Then
                        chk09.Enabled = True
                        chk09.Checked = True
                    Else
                        chk09.Enabled = False
                        chk09.Checked = False
                    End If
                Case 10
                    If iValor = 2 Then
                        chk10.Enabled = True
                        chk10.Checked = True
                    Else
                        chk10.Enabled = False
                        chk10.Checked = False
                    End If
                Case 11
                    If iValor = 2 Then
                        chk11.Enabled = True
                        chk11.Checked = True
                    Else
                        chk11.Enabled = False
                        chk11.Checked = False
                    End If
                Case 12
                    If iValor = 2 Then
                        chk12.Enabled = True
                        chk12.Checked = True
                    Else
                        chk12.Enabled = False
                        chk12.Checked = False
                    End If
                Case 13
                    If iValor = 2 Then
                        chk13.Enabled = True
                        chk13.Checked = True
                    Else
                        chk13.Enabled = False
                        chk13.Checked = False
                    End If
                Case 14
                    If iValor = 2 Then
                        chk14.Enabled = True
                        chk14.Checked = True
                    Else
                        chk14.Enabled = False
                        chk14.Checked = False
                    End If
                Case 15
                    If iValor = 2 Then
                        chk15.Enabled = True
                        chk15.Checked = True
                    Else
                        chk15.Enabled = False
                        chk15.Checked = False
                    End If
                Case 16
                    If iValor = 2 Then
                        chk16.Enabled = True
                        chk16.Checked = True
                    Else
                        chk16.Enabled = False
                        chk16.Checked = False
                    End If
                Case 17
                    If iValor = 2 Then
                        chk17.Enabled = True
                        chk17.Checked = True
                    Else
                        chk17.Enabled = False
                        chk17.Checked = False
                    End If
                Case 18
                    If iValor = 2 Then
                        chk18.Enabled = True
                        chk18.Checked = True
                    Else
                        chk18.Enabled = False
                        chk18.Checked = False
                    End If
                Case 19
                    If iValor = 2 Then
                        chk19.Enabled = True
                        chk19.Checked = True
                    Else
                        chk19.Enabled = False
                        chk19.Checked = False
                    End If
                Case 20
                    If iValor = 2 Then
                        chk20.Enabled = True
                        chk20.Checked = True
                    Else
                        chk20.Enabled = False
                        chk20.Checked = False
                    End If
                Case 21
                    If iValor = 2 Then
                        chk21.Enabled = True
                        chk21.Checked = True
                    Else
                        chk21.Enabled = False
                        chk21.Checked = False
                    End If
                Case 22
                    If iValor = 2 Then
                        chk22.Enabled = True
                        chk22.Checked = True
                    Else
                        chk22.Enabled = False
                        chk22.Checked = False
                    End If
                Case 23
                    If iValor = 2 Then
                        chk23.Enabled = True
                        chk23.Checked = True
                    Else
                        chk23.Enabled = False
                        chk23.Checked = False
                    End If
                Case 24
                    If iValor = 2 Then
                        chk24.Enabled = True
                        chk24.Checked = True
                    Else
                        chk24.Enabled = False
                        chk24.Checked = False
                    End If
                Case 25
                    If iValor = 2 Then
                        chk25.Enabled = True
                        chk25.Checked = True
                    Else
                        chk25.Enabled = False
                        chk25.Checked = False
                    End If
                Case 26
                    If iValor = 2 Then
                        chk26.Enabled = True
                        chk26.Checked = True
                    Else
                        chk26.Enabled = False
                        chk26.Checked = False
                    End If
                Case 27
                    If iValor = 2 Then
                        chk27.Enabled = True
                        chk27.Checked = True
                    Else
                        chk27.Enabled = False
                        chk27.Checked = False
                    End If
                Case 28
                    If iValor = 2 Then
                        chk28.Enabled = True
                        chk28.Checked = True
                    Else
                        chk28.Enabled = False
                        chk28.Checked = False
                    End If
            End Select
        Next iT
        ' Called only after every checkbox has its final Enabled and Checked state.
        vaciarOpc()
    End Sub

    ''' <summary>
    ''' Each click builds a new connection and reads the company list again, so changes in the
    ''' external catalog appear without reopening the form.
    ''' </summary>
    Private Sub cmdF3P_Click(sender As Object, e As EventArgs) Handles cmdF3P.Click
        Dim sUser As String = OdbConnection.sUsuario
        Dim sServidor As String = ""
        Dim sRuta As String = ""

        ' Setting 15 must come back non-empty before anything else runs. On failure the whole form
        ' closes, not only the search.
        sRuta = iRegistroAdminPaq.get_information_winpaq(15, "AdminPAQ")
        If sRuta = "" Then
            MessageBox.Show("No se encuentra instalado el AdminPaq", "Atención")
            Me.Close()
            Exit Sub
        End If
        ' Setting 2 must name a folder that exists on disk, and this is checked before any
        ' connection is attempted.
        sServidor = iRegistroAdminPaq.get_information_winpaq(2, "AdminPAQ")
        If sServidor = "" OrElse Not IO.Directory.Exists(sServidor) Then
            MessageBox.Show("No se encuentra la ruta de datos del AdminPaq", "Atención")
            Me.Close()
            Exit Sub
        End If
        ' Removes a single trailing backslash, so "D:\Datos\" becomes "D:\Datos" before the path
        ' is passed to CreaConnection.
        If sServidor.Last = "\" Then
            sServidor = sServidor.Substring(0, sServidor.Length - 1)
        End If
        ' The connection is kept in the field ODBConnectionAdm rather than in a local variable.
        ODBConnectionAdm = OdbConnection.CreaConnection(sServidor, "AdminPAQ")
        Dim dtDatos As DataTable = New DataTable()
        ' Open sits outside the Try, so if opening fails no Close runs and the exception leaves
        ' the handler. Once the connection is open, the Finally closes it whether the fill and
        ' search succeed or throw.
        ODBConnectionAdm.Open()
        Try
            ' The trimming is done inside the query, and the aliases name the columns Codigo,
            ' Descripcion and Identificador. The filter cidempresa>1 leaves out company ids of 1
            ' and below.
            Dim sQuery As String = "SELECT cidempresa as Codigo, alltrim(Cnombree01) as Descripcion,alltrim(Crutadatos) as Identificador From MGW00001 WHERE cidempresa>1"
            Dim SQLAdmon As New OleDbDataAdapter(sQuery, ODBConnectionAdm)
            SQLAdmon.Fill(dtDatos)
            ' The three global fields are cleared before the search so that values left by an
            ' earlier search do not carry into this one.
            OdbConnection.GCampo1 = ""
            OdbConnection.GCampo2 = ""
            OdbConnection.GCampo3 = ""
            ' The search runs on the in-memory dtDatos, which is already filled when the dialog is
            ' called.
            ICLSConfiguraControl.BuscaF3(txtCodigoP, CInt(EnumsF3.Productos), EnumTipoCaptura.Normal, dtDatos)
            ' An empty GCodigo means no company was picked, and both text boxes keep their current
            ' text. Otherwise txtCodigoP receives the company name from Descripcion rather than
            ' its code, and txtRuta receives the trimmed data path from Identificador.
            If FrmGen002_Busquedas.GCodigo <> "" Then
                txtCodigoP.Text = FrmGen002_Busquedas.GDescripcion
                txtRuta.Text = FrmGen002_Busquedas.Gidentificador.Trim
            End If
        Finally
            ODBConnectionAdm.Close()
        End Try
    End Sub

End Class
