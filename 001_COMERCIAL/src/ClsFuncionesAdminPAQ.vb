Public Class ClsFuncionesAdminPAQ
    Dim ICLSdevuelveDts As CLSdevuelveDts
    Sub New()
        ICLSdevuelveDts = New CLSdevuelveDts
    End Sub

    Public Function CalculaCosto(idprod As Integer) As Double
        ' The Integer id is concatenated into both WHERE clauses.
        Dim margenU As Double = ICLSdevuelveDts.DevuelveValor(" cmargenu01 ", " mgw10005 ", "WHERE  cidprodu01=" & idprod, "S")
        Dim costo As Double = ICLSdevuelveDts.DevuelveValor(" ccostoes01 ", " mgw10005 ", " WHERE  cidprodu01=" & idprod, "S")

        ' A zero margin returns the cost: cost 250 gives (0/100+1)*250 = 250.
        If margenU = 0 Then
            margenU = ((margenU / 100) + 1)
            margenU = margenU * costo
        End If

        Return margenU
    End Function
End Class
