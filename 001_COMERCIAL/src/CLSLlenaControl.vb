Imports System.Data.SqlClient

''' <summary>
''' Fills and checks controls: messages, combos, grids and the number key filters.
''' </summary>
Public Class CLSLlenaControl

    ''' <summary>
    ''' Shows the text in the form's message label with the picture of its kind: 1 done, 2 warning,
    ''' 3 error, any other information. An empty text clears the message.
    ''' </summary>
    Public Sub Mensaje(lbl As Label, pic As PictureBox, Optional texto As String = "", Optional tipo As Integer = 0)
        lbl.Text = texto
        pic.Visible = texto <> ""
        Select Case tipo
            Case 1
                pic.Image = My.Resources.Resources.si
                lbl.ForeColor = Color.DarkGreen
            Case 2
                pic.Image = My.Resources.Resources.Info
                lbl.ForeColor = Color.DarkOrange
            Case 3
                pic.Image = My.Resources.Resources.cross
                lbl.ForeColor = Color.DarkRed
            Case Else
                pic.Image = My.Resources.Resources.Info
                lbl.ForeColor = Color.Black
        End Select
    End Sub

    Public Sub llenaCombo(cbo As ComboBox, campos As String, tabla As String, condicion As String)
        Dim dt As DataTable = New CLSdevuelveDts().DevuelveDTS(campos, tabla, condicion).Tables(0)
        cbo.DataSource = dt
        cbo.DisplayMember = dt.Columns(0).ColumnName
        cbo.ValueMember = dt.Columns(1).ColumnName
    End Sub

    Public Sub LimpiaCombo(cbo As ComboBox, dt As DataTable)
        Dim display As String = cbo.DisplayMember
        cbo.DataSource = Nothing
        cbo.Items.Clear()
        cbo.DisplayMember = display
        If dt IsNot Nothing Then dt.Clear()
    End Sub

    Public Sub llenarGrid(dgv As DataGridView, bds As BindingSource)
        dgv.DataSource = bds
    End Sub

    Public Sub TrimDataGridView(dgv As DataGridView)
        For Each renglon As DataGridViewRow In dgv.Rows
            For Each celda As DataGridViewCell In renglon.Cells
                If TypeOf celda.Value Is String Then celda.Value = CStr(celda.Value).Trim
            Next
        Next
    End Sub

    Public Sub BloqueaControl(forma As Form, bloquea As Boolean)
        For Each control As Control In forma.Controls
            control.Enabled = Not bloquea
        Next
    End Sub

    ''' <summary>
    ''' The values of the field, separated by commas.
    ''' </summary>
    Public Function obtieneCampos(campo As String, tabla As String, condicion As String) As String
        Dim valores As New List(Of String)
        For Each renglon As DataRow In New CLSdevuelveDts().DevuelveDTS(campo, tabla, condicion).Tables(0).Rows
            valores.Add(renglon(0).ToString.Trim)
        Next
        Return String.Join(",", valores)
    End Function

    ''' <summary>
    ''' A condition "campo IN (…)" over the comma-separated values: type 0 numbers, else texts.
    ''' Empty when there are no values.
    ''' </summary>
    Public Function ElaboraFiltro(tipo As Integer, campo As String, prefijo As String, valores As String) As String
        If valores = "" Then Return ""
        Dim lista As IEnumerable(Of String) = valores.Split(","c)
        If tipo <> 0 Then lista = lista.Select(Function(v) "'" & v.Replace("'", "''") & "'")
        Return prefijo & campo & " IN (" & String.Join(",", lista) & ")"
    End Function

    ''' <summary>
    ''' Lets through digits and editing keys only, up to the given number of digits.
    ''' </summary>
    Public Sub Enteros(e As KeyPressEventArgs, txt As TextBox, Optional digitos As Integer = 0)
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Not Char.IsDigit(e.KeyChar) OrElse (digitos > 0 AndAlso txt.TextLength - txt.SelectionLength >= digitos) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, editing keys and, where punto is 1, one decimal point followed by at
    ''' most the given decimals.
    ''' </summary>
    Public Sub numeros(e As KeyPressEventArgs, txt As TextBox, Optional punto As Integer = 1, Optional decimales As Integer = 2)
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Dim texto As String = txt.Text.Remove(txt.SelectionStart, txt.SelectionLength).Insert(txt.SelectionStart, e.KeyChar)
        Dim patron As String = If(punto = 1, "^\d*(\.\d{0," & decimales & "})?$", "^\d*$")
        If Not System.Text.RegularExpressions.Regex.IsMatch(texto, patron) Then e.Handled = True
    End Sub

    Public Function FechaServer() As Date
        If OdbConnection.sTipoSistema = "AdminPAQ" Then Return Now
        Using cn As SqlConnection = OdbConnection.getConnectionSQL()
            cn.Open()
            Return CDate(New SqlCommand("SELECT GETDATE()", cn).ExecuteScalar())
        End Using
    End Function

End Class
