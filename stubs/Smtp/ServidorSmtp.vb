' Stand-in for a mail (SMTP) server: listens on 127.0.0.1 (setting Puerto, default 2525; SMTPSTANDIN_PORT overrides) and stores each message it receives as <CarpetaCorreo>/<n>.eml.
' Any AUTH LOGIN/PLAIN is accepted; STARTTLS is not offered. The envelope goes first in the file as "Return-Path:" and "X-Envelope-To:" lines (Bcc appears only there).
Module ServidorSmtp
    Private carpeta As String
    Private ReadOnly candado As New Object

    Sub Main()
        Dim puerto As Integer = CInt(If(ConfigurationManager.AppSettings("Puerto"), "2525"))
        Dim entorno As String = Environment.GetEnvironmentVariable("SMTPSTANDIN_PORT")
        If Not String.IsNullOrEmpty(entorno) Then puerto = CInt(entorno)
        carpeta = If(ConfigurationManager.AppSettings("CarpetaCorreo"), ".run/correo")
        Directory.CreateDirectory(carpeta)

        Dim escucha As New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
        Console.WriteLine("Escuchando en 127.0.0.1:" & puerto & ", correo en " & Path.GetFullPath(carpeta))
        Do
            Dim cliente As TcpClient = escucha.AcceptTcpClient()
            Dim hilo As New Thread(Sub() Atender(cliente)) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Sub

    Private Sub Atender(cliente As TcpClient)
        Try
            Using cliente
                Dim lector As New StreamReader(cliente.GetStream(), Encoding.UTF8)
                Dim escritor As New StreamWriter(cliente.GetStream(), New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                Dim remitente As String = ""
                Dim destinos As New List(Of String)
                escritor.WriteLine("220 localhost SMTP")
                Do
                    Dim linea As String = lector.ReadLine()
                    If linea Is Nothing Then Exit Do
                    Dim partes As String() = linea.Split(" "c)
                    Select Case partes(0).ToUpperInvariant()
                        Case "EHLO"
                            escritor.WriteLine("250-localhost")
                            escritor.WriteLine("250 AUTH LOGIN PLAIN")
                        Case "HELO"
                            escritor.WriteLine("250 localhost")
                        Case "AUTH"
                            ' LOGIN asks for user and password; PLAIN takes them on the same line or the next one.
                            If partes.Length > 1 AndAlso partes(1).ToUpperInvariant() = "LOGIN" Then
                                If partes.Length < 3 Then
                                    escritor.WriteLine("334 VXNlcm5hbWU6")
                                    lector.ReadLine()
                                End If
                                escritor.WriteLine("334 UGFzc3dvcmQ6")
                                lector.ReadLine()
                            ElseIf partes.Length < 3 Then
                                escritor.WriteLine("334 ")
                                lector.ReadLine()
                            End If
                            escritor.WriteLine("235 2.7.0 Authentication successful")
                        Case "MAIL"
                            remitente = Direccion(linea)
                            ' A second MAIL only starts a new envelope here; a real SMTP server
                            ' answers 503 to MAIL while a transaction is already open.
                            destinos.Clear()
                            escritor.WriteLine("250 OK")
                        Case "RCPT"
                            destinos.Add(Direccion(linea))
                            escritor.WriteLine("250 OK")
                        ' DATA is accepted with no MAIL or RCPT before it. Sender and recipients
                        ' also stay set after the message is stored, so later RCPT lines add to
                        ' the old list. A real SMTP server answers 503 to DATA without recipients
                        ' and clears both after each message.
                        Case "DATA"
                            escritor.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim texto As New StringBuilder
                            texto.Append("Return-Path: <" & remitente & ">" & vbCrLf)
                            texto.Append("X-Envelope-To: " & String.Join(", ", destinos) & vbCrLf)
                            Do
                                linea = lector.ReadLine()
                                If linea Is Nothing OrElse linea = "." Then Exit Do
                                If linea.StartsWith("..") Then linea = linea.Substring(1)
                                texto.Append(linea & vbCrLf)
                            Loop
                            Guardar(texto.ToString())
                            escritor.WriteLine("250 OK")
                        Case "RSET"
                            remitente = ""
                            destinos.Clear()
                            escritor.WriteLine("250 OK")
                        Case "NOOP"
                            escritor.WriteLine("250 OK")
                        Case "QUIT"
                            escritor.WriteLine("221 Bye")
                            Exit Do
                        Case Else
                            escritor.WriteLine("502 Command not implemented")
                    End Select
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ' "MAIL FROM:<a@b.mx> SIZE=10" -> "a@b.mx"
    Private Function Direccion(linea As String) As String
        Dim i As Integer = linea.IndexOf("<"c)
        Dim j As Integer = linea.IndexOf(">"c)
        If i >= 0 AndAlso j > i Then Return linea.Substring(i + 1, j - i - 1)
        Return linea.Substring(linea.IndexOf(":"c) + 1).Trim()
    End Function

    Private Sub Guardar(texto As String)
        SyncLock candado
            Dim n As Integer = 1
            Do While File.Exists(Path.Combine(carpeta, n & ".eml"))
                n += 1
            Loop
            File.WriteAllText(Path.Combine(carpeta, n & ".eml"), texto)
            Console.WriteLine("Mensaje " & n & ".eml de " & texto.Length & " caracteres")
        End SyncLock
    End Sub
End Module
