''' <summary>
''' The menu images kept in the program's resources.
''' </summary>
Public Class ClsAsignaIconos

    Public Sub AsignarIconos(nombre As String, ByRef imagen As Image)
        imagen = CType(My.Resources.ResourceManager.GetObject(If(nombre, "").Trim), Image)
    End Sub

End Class
