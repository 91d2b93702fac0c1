Partial Public Class ClsAutomatizacionOffice

    ''' <summary>
    ''' Whether the application of that ProgId can be made on this machine.
    ''' </summary>
    Private Function ComprobarApliInstalada(progId As String) As Boolean
        Try
            Return CreateObject(progId) IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
