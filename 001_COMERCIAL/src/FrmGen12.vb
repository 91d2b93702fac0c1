''' <summary>
''' Once loaded, the form calls CLSConfiguraControl to set itself up with the title "Acerca de",
''' then shows a newly generated GUID and the executing assembly's file version; Aceptar closes it.
''' </summary>
Public Class FrmGen12
    Dim ICLSConfiguraControl As New CLSConfiguraControl
    Dim iRegistroAdminPaq As New RegistroAdminPaq
    Private Sub Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aceptar.Click
        Me.Close()
    End Sub

    Private Sub FrmGen12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim info As String = iRegistroAdminPaq.get_information_winpaq(5, "xl374dys")
        ICLSConfiguraControl.InicializaForm(Me, "Acerca de")
        ' A new GUID is generated on every load, so this label differs each time the form opens.
        lblGuid.Text = Guid.NewGuid.ToString
        Dim Ruta = System.Reflection.Assembly.GetExecutingAssembly().Location()
        Dim Version As String = FileVersionInfo.GetVersionInfo(Ruta).FileVersion
        lblVersion.Text = Version
    End Sub
End Class
