' Shows the release notes stored in version.txt in the startup folder and lets the user choose
' whether they are shown, saving that choice back into the same file. On load, the first line sets
' the check box, the second line gives the version, lines starting with "*" fill up to ten label
' and picture pairs, and lines starting with "-" go into the notes box. The click handler rewrites
' the file in that same order. It reuses sVersion, which is captured on load, so the version line
' keeps its "ver " prefix.
Imports System.IO
Public Class FrmGen30

    Private sVersion As String

    Dim IClsConfiguraControl As New CLSConfiguraControl
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmGen30_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim arrBarras As Label() = New Label(9) {}
        arrBarras(0) = Me.lbl01
        arrBarras(1) = Me.lbl02
        arrBarras(2) = Me.lbl03
        arrBarras(3) = Me.lbl04
        arrBarras(4) = Me.lbl05
        arrBarras(5) = Me.lbl06
        arrBarras(6) = Me.lbl07
        arrBarras(7) = Me.lbl08
        arrBarras(8) = Me.lbl09
        arrBarras(9) = Me.lbl10

        Dim arrPic As PictureBox() = New PictureBox(9) {}
        arrPic(0) = Me.pic01
        arrPic(1) = Me.pic02
        arrPic(2) = Me.pic03
        arrPic(3) = Me.pic04
        arrPic(4) = Me.pic05
        arrPic(5) = Me.pic06
        arrPic(6) = Me.pic07
        arrPic(7) = Me.pic08
        arrPic(8) = Me.pic09
        arrPic(9) = Me.pic10

        Dim sPath As String = Application.StartupPath

        IClsConfiguraControl.InicializaForm(Me, "Novedades de la versión")
        Dim sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(sPath & "\version.txt")

        Dim i As Integer = 0
        Dim txt As String = ""
        Dim dtNov As String = Nothing

        txt = sr.ReadLine() 'mostrar
        If txt = "si" Then
            Me.chkVisializa.Checked = True
        Else
            Me.chkVisializa.Checked = False
        End If

        txt = sr.ReadLine() 'versión
        ' Drops the first four characters, so "ver 3.2" stores "3.2", and the save handler adds
        ' "ver " back.
        sVersion = txt.Substring(4)
        Dim s As String = "Características de la versión"
        Me.lblTituloVersion.Text = ""
        ' The title takes the text from the thirteenth character on, so a second line shorter than
        ' twelve characters throws here.
        Me.lblTituloVersion.Text = s & " " & txt.Substring(12)

        ' Each bullet starts at the current rY. A line over 17 characters advances rY by 18,
        ' otherwise by 10. For example, bullets of 20 and 10 characters are placed at 1000 and
        ' 1018, and the next one would go at 1028.
        Dim rY As Integer = 1000
        Do While Not sr.EndOfStream
            txt = sr.ReadLine
            ' Empty lines are skipped before Substring runs. The first character then decides the
            ' line's use: "*" is a bullet, "-" is a note, and anything else is dropped.
            If txt <> "" Then
                If txt.Substring(0, 1) = "*" Then
                    If txt.Length > 41 Then
                        arrBarras(i).Size = New System.Drawing.Point(365, 37)
                    End If
                    arrBarras(i).Location = New System.Drawing.Point(-93, rY)
                    ' The picture sits one pixel above its label.
                    arrPic(i).Location = New System.Drawing.Point(0, rY - 1)

                    arrPic(i).Visible = True

                    arrBarras(i).Visible = True
                    arrBarras(i).Text = txt
                    If txt.Length > 17 Then
                        rY += 18
                    Else
                        rY += 10
                    End If
                    i += 1
                Else
                    If txt.Substring(0, 1) = "-" Then
                        dtNov += txt & Chr(13)
                    End If

                End If
            End If
        Loop

        ' If there are no note lines, dtNov is Nothing and becomes "". Splitting that yields one
        ' empty entry, so the box gets a single blank line.
        Dim t() As String = If(dtNov, "").Split(vbNewLine)
        Me.txtNovedades.Clear()
        For Each l In t
            Me.txtNovedades.Text &= l & vbNewLine
        Next

        sr.Close()
    End Sub

    Private Sub chkVisializa_CheckedChanged(sender As Object, e As EventArgs) Handles chkVisializa.CheckedChanged

    End Sub

    ''' <summary>
    ''' Assigning Checked in Load does not raise Click. The file is therefore rewritten on user
    ''' interaction, not during loading.
    ''' </summary>
    Private Sub chkVisializa_Click(sender As Object, e As EventArgs) Handles chkVisializa.Click
        Try
            Dim arrBarras As Label() = New Label(9) {}
            arrBarras(0) = Me.lbl01
            arrBarras(1) = Me.lbl02
            arrBarras(2) = Me.lbl03
            arrBarras(3) = Me.lbl04
            arrBarras(4) = Me.lbl05
            arrBarras(5) = Me.lbl06
            arrBarras(6) = Me.lbl07
            arrBarras(7) = Me.lbl08
            arrBarras(8) = Me.lbl09
            arrBarras(9) = Me.lbl10

            Dim sPath As String = Application.StartupPath

            ' Opening the writer this way replaces the whole file.
            Dim sr As StreamWriter = New StreamWriter(sPath & "\version.txt")

            If Me.chkVisializa.Checked Then
                sr.WriteLine("si")
            Else
                sr.WriteLine("no")
            End If
            sr.WriteLine("ver " & Me.sVersion)

            ' Only the labels made visible on load are written, which keeps the bullets in their
            ' original order.
            For z = 0 To 9
                If arrBarras(z).Visible Then
                    sr.WriteLine(arrBarras(z).Text)
                End If
            Next

            If Me.txtNovedades.Text <> "" Then
                Dim t() As String = Me.txtNovedades.Text.Split(vbNewLine)
                For i As Integer = 0 To t.Length - 1
                    sr.WriteLine(t.ElementAt(i))
                Next

            End If

            sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help page in the default browser.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Process.Start("https://ayuda.example/micrositio/produccion/index.html")

    End Sub

End Class
