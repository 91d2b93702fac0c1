''' <summary>
''' The program's start: the licence library decides whether the program goes on. It names the
''' database server only on the paths that let the program go on; where it ends the application
''' (Application.Exit) or the user declines, no server is named and the program ends.
''' </summary>
Module Inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        If New Librerias.SL().lefot(OdbConnection.conexion) AndAlso OdbConnection.conexion.Servidor IsNot Nothing Then
            Application.Run(FrmPrincipal)
        End If
    End Sub

End Module
