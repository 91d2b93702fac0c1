''' <summary>
''' What the tests share: the start behind the licence check and answering modal dialogs.
''' </summary>
Public Module Ayuda

    ''' <summary>
    ''' Does what lefot does on its passing path: points the connection at this machine.
    ''' </summary>
    Public Sub IniciarDetrasDeLicencia()
        OdbConnection.conexion.Conexion("127.0.0.1")
        OdbConnection.sTipoSistema = COMERCIAL.My.MySettings.Default.TipoSistema
        OdbConnection.CreaConnection(COMERCIAL.My.MySettings.Default.RutaEmpresa, OdbConnection.sTipoSistema)
    End Sub

    ''' <summary>
    ''' While accion runs, every modal dialog that opens is answered with the button of that result
    ''' (Mono's message boxes carry it only in their text: Yes, No, OK, Cancel);
    ''' the texts of the dialogs are collected.
    ''' </summary>
    Public Function Responder(respuesta As DialogResult, accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim abiertas As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   For Each forma As Form In Application.OpenForms.Cast(Of Form).Except(abiertas).ToList()
                                       If forma.Modal AndAlso forma.Visible Then
                                           textos.Add(String.Join(" ", TextosDe(forma)))
                                           Dim boton = BotonesDe(forma).FirstOrDefault(Function(b) b.DialogResult = respuesta OrElse b.Text.Replace("&", "") = respuesta.ToString())
                                           If boton IsNot Nothing Then boton.PerformClick() Else forma.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Return textos
    End Function

    Private Function BotonesDe(control As Control) As IEnumerable(Of Button)
        Return control.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is Button, {CType(c, Button)}, BotonesDe(c)))
    End Function

    Private Function TextosDe(control As Control) As IEnumerable(Of String)
        Return {control.Text}.Concat(control.Controls.Cast(Of Control).SelectMany(Function(c) TextosDe(c)))
    End Function

End Module
