
''' <summary>
''' Cálculos de la planeación: ocupación de máquinas, fechas y turnos.
''' Un turno dura 24 / turnos diarios horas; la semana empieza en lunes: trabaja los primeros
''' "dias" días con todos sus turnos, el día siguiente sólo los turnos extra, y el resto se
''' descansa (salvo que la planeación trabaje días no laborales). Los turnos de mantenimiento de
''' la máquina (dias_no_laborales) no se trabajan.
''' </summary>
Public Class ClsFuncionesTK

    ''' <summary>
    ''' Revisa la ocupación de la máquina y el molde entre (fecha, turnoIni) y (fechaFin, turnoFin):
    ''' deja en dtACambiar los renglones planeados que se encimarían (sin los que ya están en
    ''' dtResultado ni el propio, sTF = orden+folio+idprodu01+serie), con el primero empezando donde
    ''' termina lo revisado, para que Act_Fechas los recorra. El molde llega con su clave completa o
    ''' sin sus primeros 5 caracteres (Mid(,6)), según quien llama. 1 = se pudo revisar, 0 = hay un
    ''' renglón encimado que ya está en producción y no se puede mover.
    ''' </summary>
    Public Function Revisa_Ocupacion(fecha As Date, turnoIni As Integer, maquina As String, molde As String, ByRef fechaFin As Date, turnoFin As Int16, codigo As String, lote As String, idprodu01 As Integer, sTI As String, sTF As String, serie As Int16, dtResultado As DataTable, dtACambiar As DataTable, turnos As Int16) As Byte
        Dim ini As Long = Clave(fecha, turnoIni)
        Dim fin As Long = Clave(fechaFin, turnoFin)
        Dim yaMovidos As New List(Of Integer)
        For Each r As DataRow In dtResultado.Rows
            yaMovidos.Add(CInt(r("Ident")))
        Next
        dtACambiar.Rows.Clear()
        For Each r As DataRow In New CLSdevuelveDts().Consulta("SELECT * FROM planea_produccion WHERE finicial IS NOT NULL ORDER BY finicial, tinicial").Rows
            Dim sMaq As String = Trim(r("maquina").ToString), sMolde As String = Trim(r("molde").ToString)
            If sMaq = "" OrElse CBool(r("cancel_vir")) OrElse yaMovidos.Contains(CInt(r("ident"))) Then Continue For
            If Trim(r("orden").ToString) & Trim(r("folio").ToString) & r("idprodu01").ToString & r("serie").ToString = sTF Then Continue For
            If sMaq <> Trim(maquina) AndAlso (molde = "" OrElse (sMolde <> molde AndAlso Mid(sMolde, 6) <> molde)) Then Continue For
            If Clave(r("finicial"), r("tinicial")) > fin OrElse Clave(r("ffinal"), r("tfinal")) < ini Then Continue For
            If CDate(r("finicial")).Date < Today Then
                MessageBox.Show("La máquina o el molde están ocupados en esa fecha y ciclo por la orden " & Trim(r("orden").ToString) & Trim(r("folio").ToString) & ", que ya está en producción", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                dtACambiar.Rows.Clear()
                Return 0
            End If
            dtACambiar.Rows.Add(r("ident"), r("orden"), Trim(r("folio").ToString), r("serie"), Trim(r("codigo").ToString), r("finicial"), r("tinicial"), r("ffinal"), r("tfinal"),
                                r("dias"), r("turnos"), r("turno_ex"), r("bnolaboral"), r("bmanto"), r("durhoras"), r("horas_ext"), sMolde, sMaq, r("idprodu01"),
                                Trim(r("proceso").ToString), "0", Trim(r("codigo").ToString), Trim(r("padre").ToString), 0, 0, r("idturno"), r("tmuerto"), Trim(r("tipodoc").ToString))
        Next
        If dtACambiar.Rows.Count > 0 Then
            dtACambiar.Rows(0)("Fecha_Ini") = fechaFin
            dtACambiar.Rows(0)("Turno_Ini") = turnoFin
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Recorre los renglones de dtACambiar uno tras otro: el primero empieza turnoHoras turnos
    ''' después de su Fecha_Ini/Turno_Ini, cada uno dura lo que sus horas (DurHoras + TMuerto) en su
    ''' calendario, y quedan con RevisadoT = 1. 0 = no se pudo.
    ''' </summary>
    Public Function Act_Fechas(turnoHoras As Byte, dtACambiar As DataTable) As Byte
        If dtACambiar.Rows.Count = 0 Then Return 0
        Dim f As Date = dtACambiar.Rows(0)("Fecha_Ini"), t As Integer = dtACambiar.Rows(0)("Turno_Ini"), saltos As Integer = turnoHoras
        For Each r As DataRow In dtACambiar.Rows
            If CInt(r("Turnos")) <= 0 Then Return 0
            Dim cal As New Calendario(r("Dias") + If(r("Turno_ex") = r("Turnos"), 1, 0), r("Turnos"), r("Turno_ex"), CBool(r("BnoLaboral")), r("Maquina").ToString)
            cal.Empieza(f, t, saltos)
            r("Fecha_Ini") = f
            r("Turno_Ini") = t
            cal.Avanza(f, t, cal.TurnosDe(Val(r("DurHoras").ToString) + Val(r("TMuerto").ToString)) - 1)
            r("Fecha_Fin") = f
            r("Turno_Fin") = t
            r("RevisadoT") = 1
            saltos = 1
        Next
        Return 1
    End Function

    ''' <summary>
    ''' Fecha y turno de término de una producción de horasT horas que empieza en (fechaIni,
    ''' turnoIni), separados por "|": (0) fecha final, (1) turno final, (2) horas, (3) y (4) turnos
    ''' que ocupa.
    ''' </summary>
    Public Function Verifica_Tiempos(fechaIni As Date, turnoIni As Integer, sumaDias As Integer, turnosSemana As Integer, turnoFin As Integer, cambioMolde As Double, bNoLaboral As Boolean, idGTurnos As Integer, ftrabajo As String, horasT As Double, sTexto As String, iOpcion As Integer) As String
        If turnosSemana <= 0 Then Return fechaIni.ToShortDateString & "|" & turnoIni & "|" & horasT & "|0|0"
        Dim cal As New Calendario(sumaDias, turnosSemana, turnoFin, bNoLaboral, ftrabajo)
        Dim f As Date = fechaIni.Date, t As Integer = turnoIni
        Dim n As Integer = cal.TurnosDe(horasT)
        cal.Empieza(f, t, 0)
        cal.Avanza(f, t, n - 1)
        Return f.ToShortDateString & "|" & t & "|" & horasT & "|" & n & "|" & n
    End Function

    ''' <summary>
    ''' Reprograma el renglón de la máquina (idprodu01, maquina, finicial) y los que le siguen en
    ''' ella. modo 2: el renglón ya termina en (fecha, turnoFin); modo 0: el renglón empieza ahí y
    ''' conserva su duración. Los siguientes van uno tras otro: lado 1 sólo recorre los que se
    ''' enciman, lado 2 también adelanta los que quedan separados.
    ''' </summary>
    Public Sub reprograma(finicial As Date, idprodu01 As Integer, maquina As String, molde As String, turnos As Integer, turnoFin As Integer, fecha As Date, modo As Integer, lado As Byte)
        Dim renglones = New CLSdevuelveDts().Consulta("SELECT * FROM planea_produccion WHERE finicial IS NOT NULL ORDER BY finicial, tinicial").Rows.Cast(Of DataRow).Where(Function(r) Trim(r("maquina").ToString) = Trim(maquina) AndAlso Not CBool(r("cancel_vir"))).ToList()
        Dim propio As DataRow = renglones.FirstOrDefault(Function(r) CInt(r("idprodu01")) = idprodu01 AndAlso CDate(r("finicial")) = finicial)
        If propio Is Nothing Then Exit Sub
        Dim inicio As Long = Clave(propio("finicial"), propio("tinicial"))
        Dim f As Date = fecha.Date, t As Integer = turnoFin
        If modo = 0 Then
            Dim cal = CalendarioDe(propio)
            cal.Empieza(f, t, 0)
            Dim fi As Date = f, ti As Integer = t
            cal.Avanza(f, t, cal.TurnosDe(Val(propio("durhoras").ToString) + Val(propio("tmuerto").ToString)) - 1)
            Fechas(propio("ident"), fi, ti, f, t)
        End If
        For Each r As DataRow In renglones.Where(Function(x) x IsNot propio AndAlso Clave(x("finicial"), x("tinicial")) > inicio)
            Dim cal = CalendarioDe(r)
            cal.Empieza(f, t, 1)
            If lado = 1 AndAlso Clave(r("finicial"), r("tinicial")) >= Clave(f, t) Then
                f = CDate(r("ffinal")).Date
                t = r("tfinal")
                Continue For
            End If
            Dim fi As Date = f, ti As Integer = t
            cal.Avanza(f, t, cal.TurnosDe(Val(r("durhoras").ToString) + Val(r("tmuerto").ToString)) - 1)
            Fechas(r("ident"), fi, ti, f, t)
        Next
    End Sub

    Private Function CalendarioDe(r As DataRow) As Calendario
        Return New Calendario(r("dias") + If(r("turno_ex") = r("turnos"), 1, 0), r("turnos"), r("turno_ex"), CBool(r("bnolaboral")), r("maquina").ToString)
    End Function

    Private Shared Function Clave(fecha As Date, turno As Integer) As Long
        Return (fecha.Date.Ticks \ TimeSpan.TicksPerDay) * 100 + turno
    End Function

    Private Sub Fechas(ident As Object, fi As Date, ti As Integer, ff As Date, tf As Integer)
        Call New ClsManttoTablas().Ejecuta("UPDATE planea_produccion SET finicial=@fi, tinicial=@ti, ffinal=@ff, tfinal=@tf WHERE ident=@ident", fi, ti, ff, tf, ident)
    End Sub

    ''' <summary>
    ''' Turnos que trabaja una máquina: días de la semana, turnos diarios, turnos del día extra,
    ''' días no laborales trabajados y los turnos de mantenimiento.
    ''' </summary>
    Private Class Calendario
        Private ReadOnly dias As Integer, turnosDia As Integer, turnoEx As Integer, noLaboral As Boolean
        Private ReadOnly mantenimiento As New HashSet(Of Long)

        Public Sub New(dias As Integer, turnosDia As Integer, turnoEx As Integer, noLaboral As Boolean, maquina As String)
            Me.dias = dias
            Me.turnosDia = turnosDia
            Me.turnoEx = turnoEx
            Me.noLaboral = noLaboral
            For Each r As DataRow In New CLSdevuelveDts().Consulta("SELECT fecha, turno FROM dias_no_laborales WHERE maquina=@maquina", Trim(maquina)).Rows
                mantenimiento.Add(Clave(r("fecha"), r("turno")))
            Next
        End Sub

        Public Function TurnosDe(horas As Double) As Integer
            Return Math.Max(1, CInt(Math.Ceiling(Math.Round(horas * turnosDia / 24, 6))))
        End Function

        Public Function Disponible(f As Date, t As Integer) As Boolean
            If t < 1 OrElse t > turnosDia OrElse mantenimiento.Contains(Clave(f, t)) Then Return False
            If noLaboral Then Return True
            Dim dia As Integer = Weekday(f, FirstDayOfWeek.Monday)
            Return dia <= dias OrElse (dia = dias + 1 AndAlso turnoEx < turnosDia AndAlso t <= turnoEx)
        End Function

        ''' <summary>
        ''' Deja (f, t) en el turno trabajado que está saltos turnos trabajados después (0: el mismo
        ''' si se trabaja, si no el siguiente).
        ''' </summary>
        Public Sub Empieza(ByRef f As Date, ByRef t As Integer, saltos As Integer)
            If saltos = 0 AndAlso Disponible(f, t) Then Exit Sub
            Avanza(f, t, Math.Max(saltos, 1))
        End Sub

        Public Sub Avanza(ByRef f As Date, ByRef t As Integer, turnos As Integer)
            For i As Integer = 1 To turnos
                Dim intentos As Integer = 0
                Do
                    t += 1
                    If t > turnosDia Then
                        t = 1
                        f = f.AddDays(1)
                    End If
                    intentos += 1
                Loop Until Disponible(f, t) OrElse intentos > 366 * turnosDia
            Next
        End Sub
    End Class

End Class
