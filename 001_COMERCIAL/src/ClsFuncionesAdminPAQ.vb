Public Class ClsFuncionesAdminPAQ
    Dim ICLSdevuelveDts As CLSdevuelveDts
    Sub New()
        ICLSdevuelveDts = New CLSdevuelveDts
    End Sub

    Public Function CalculaCosto(idprod As Integer) As Double
        ' The Integer id is concatenated into both WHERE clauses.
        Dim margenU As Double = ICLSdevuelveDts.DevuelveValor(" cmargenu01 ", " mgw10005 ", "WHERE  cidprodu01=" & idprod, "S")
        Dim costo As Double = ICLSdevuelveDts.DevuelveValor(" ccostoes01 ", " mgw10005 ", " WHERE  cidprodu01=" & idprod, "S")

        ' The cost raised by the margin: cost 250 gives (20/100+1)*250 = 300 with margin 20, and 250 with margin 0.
        margenU = ((margenU / 100) + 1)
        margenU = margenU * costo

        Return margenU
    End Function
End Class
