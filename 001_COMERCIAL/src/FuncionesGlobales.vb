''' <summary>
''' Values and functions shared by the forms.
''' </summary>
Public Module FuncionesGlobales

    Public Const MODIFICACION As Byte = 2
    Public Const ELIMINACION As Byte = 3

    ''' <summary>
    ''' The movement that FrmApt01/FrmAmp01 capture ("Entrada" or "Salida") and whether it is a return.
    ''' </summary>
    Public tipoMovimiento As String = ""
    Public bDevolucion As Integer

    Public Enum TipoMsg
        infOperacionexitosa = 1
        infTextoAyuda = 2
        infException = 3
        infFuente = 4
        infEliminaMensaje = 5
    End Enum

    ''' <summary>
    ''' The permission level (acceso) of the signed-in user when the key is theirs; 0 for a wrong key. The
    ''' users table is read where FrmGen23 reads it, and the company connection is put back.
    ''' </summary>
    Public Function ValidaUsuario(ByRef sClave As String) As Byte
        Dim sRuta As String = FrmPrincipal.PRutaEmpresa
        Dim dtUsuarios As DataTable
        If OdbConnection.sTipoSistema = "AdminPAQ" Then
            OdbConnection.CreaConnection(Mid(sRuta, 1, sRuta.LastIndexOf("\")), OdbConnection.sTipoSistema)
        ElseIf OdbConnection.sTipoSistema = "LORLEREL I COMERCIAL" Then
            OdbConnection.CreaConnection("CompacWAdmin", OdbConnection.sTipoSistema)
        End If
        Try
            dtUsuarios = New CLSdevuelveDts().DevuelveDTS("iduser, clave, acceso", "tbl00001tk").Tables(0)
        Finally
            OdbConnection.CreaConnection(sRuta, OdbConnection.sTipoSistema)
        End Try
        For Each renglon As DataRow In dtUsuarios.Rows
            If renglon("iduser").ToString.Trim = FrmPrincipal.Usuario AndAlso sClave <> "" AndAlso renglon("clave").ToString.Trim = sClave Then
                Return CByte(renglon("acceso"))
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Closes the Excel instances that earlier reports left open.
    ''' </summary>
    Public Sub TerminaApp()
        For Each proceso As Process In Process.GetProcessesByName("EXCEL")
            proceso.Kill()
        Next
    End Sub

End Module

Public Module DelimitadorCadenas
    Public Const Cdena As Char = "|"c
End Module
