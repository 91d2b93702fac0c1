''' <summary>
''' Cálculos de la planeación: ocupación de máquinas, fechas y turnos.
''' </summary>
Public Class ClsFuncionesTK

    ''' <summary>
    ''' Revisa la ocupación de la máquina y el molde desde la fecha y turno dados; llena dtResultado y
    ''' dtACambiar y deja en fechaFin el término. 1 = se pudo revisar, 0 = error.
    ''' </summary>
    Public Function Revisa_Ocupacion(fecha As Date, turnoIni As Integer, maquina As String, molde As String, ByRef fechaFin As Date, turnoFin As Int16, codigo As String, lote As String, idprodu01 As Integer, sTI As String, sTF As String, serie As Int16, dtResultado As DataTable, dtACambiar As DataTable, turnos As Int16) As Byte
        Throw New NotImplementedException("issue 7")
    End Function

    ''' <summary>
    ''' Recorre las fechas de los renglones de dtACambiar. 0 = no se pudo.
    ''' </summary>
    Public Function Act_Fechas(turnoHoras As Byte, dtACambiar As DataTable) As Byte
        Throw New NotImplementedException("issue 7")
    End Function

    ''' <summary>
    ''' Fecha y turno de término de una producción, separados por "|": (0) fecha final, (1) turno
    ''' final, (3) y (4) cuentas de turnos.
    ''' </summary>
    Public Function Verifica_Tiempos(fechaIni As Date, turnoIni As Integer, sumaDias As Integer, turnosSemana As Integer, turnoFin As Integer, cambioMolde As Double, bNoLaboral As Boolean, idGTurnos As Integer, ftrabajo As String, horasT As Double, sTexto As String, iOpcion As Integer) As String
        Throw New NotImplementedException("issue 7")
    End Function

    ''' <summary>
    ''' Reprograma los renglones de la máquina y el molde a partir de la fecha y turno dados.
    ''' </summary>
    Public Sub reprograma(finicial As Date, idprodu01 As Integer, maquina As String, molde As String, turnos As Integer, turnoFin As Integer, fecha As Date, modo As Integer, lado As Byte)
        Throw New NotImplementedException("issue 7")
    End Sub

End Class
