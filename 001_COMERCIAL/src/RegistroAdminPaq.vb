''' <summary>
''' The host ERP's data in the registry, read through the licence library: 15 its installation
''' folder, 2 its data folder; "" where absent.
''' </summary>
Public Class RegistroAdminPaq

    Public Function get_information_winpaq(dato As Integer, producto As String) As String
        Select Case dato
            Case 15
                Return New Librerias.Mauon().infer(1, producto)
            Case 2
                Return New Librerias.Mauon().infer(0, producto)
        End Select
        Return ""
    End Function

End Class
