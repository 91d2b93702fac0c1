''' <summary>
''' Custom-paints a DataGridView cell as a glossy bar, optionally a progress bar with a target
''' marker. The public overloads only pack their colour and percentages into arrays and call the
''' private routine. No percentage (-1) gives an empty array and a bar filling the whole cell; one
''' percentage gives a framed bar filled that far; a second percentage with its colour adds a narrow
''' marker at the target position. The private routine paints the background, the bar and then the
''' cell content, and marks the event handled so the grid skips its default painting.
''' </summary>
Public Class clsBar

    Public Shared Sub PintaDegradado(oColor As Color, e As DataGridViewCellPaintingEventArgs)
        PintaDegradado(oColor, e, -1)
    End Sub
    Public Shared Sub PintaDegradado(oColor As Color, e As DataGridViewCellPaintingEventArgs, iPorcentaje As Integer)
        Dim aColor = {oColor}
        Dim aPorcentaje = {iPorcentaje}
        If iPorcentaje = -1 Then
            ' Dim with an upper bound of -1 creates a zero-length array, which selects the
            ' full-cell branch below.
            Dim aPcts(-1) As Integer
            PintaDegradado(aColor, e, aPcts)
        Else
            PintaDegradado(aColor, e, aPorcentaje)
        End If
    End Sub
    Public Shared Sub PintaDegradado(oColor As Color, e As DataGridViewCellPaintingEventArgs, iPorcentaje As Integer, iObjetivo As Integer, oColorObjetivo As Color)
        Dim aColor = {oColor, oColorObjetivo}
        Dim aPorcentaje = {iPorcentaje, iObjetivo}
        PintaDegradado(aColor, e, aPorcentaje)
    End Sub
    Private Shared Sub PintaDegradado(aColores As Color(), e As DataGridViewCellPaintingEventArgs, aPorcentajes As Integer())
        Dim lGradiente As Drawing2D.LinearGradientBrush = Nothing
        Dim lGradienteB As Drawing2D.LinearGradientBrush = Nothing
        Dim lGradienteSombra As Drawing2D.LinearGradientBrush = Nothing
        Dim oColor As Color = aColores(0)

        Try
            ' The drawing area is shifted 2 px left and 5 px up from the cell; every rectangle
            ' below is measured from it.
            Dim r2 As New Rectangle(e.CellBounds.X - 2, e.CellBounds.Y - 5, e.CellBounds.Width, e.CellBounds.Height)

            For i = 0 To aPorcentajes.Length - 1
                ' Values over 100 are capped. Values of 0 or less are kept, and when the first one
                ' is 0 or less no fill is drawn, only the frame.
                If aPorcentajes(i) > 100 Then aPorcentajes(i) = 100
            Next


            Dim rMarco As Rectangle = Nothing, rBorde As Rectangle, rProgre As Rectangle, rSombra As Rectangle, rSombraObjetivo As Rectangle
            Dim iPorcen As Integer = -1, sBorde As Boolean = False
            If aPorcentajes.Length > 0 Then
                sBorde = True
                iPorcen = aPorcentajes(0)

                If iPorcen > 0 Then
                    ' Fill width is the percentage of the inner width, with Integer conversion
                    ' rounding the result: for a 106 px cell at 50%, 100 * 50 * 0.01 + 0.49 =
                    ' 50.49, giving 50 px.
                    rBorde = New Rectangle(r2.X + 3, r2.Y + 3, (r2.Width - 6) * iPorcen * 0.01 + 0.49, (r2.Height - 10) / 2)
                    If rBorde.Width > r2.Width - 5 Then rBorde.Width = r2.Width - 6
                    rProgre = New Rectangle(r2.X + 4, rBorde.Bottom - 1, rBorde.Width, r2.Height - 5 - rBorde.Height)
                    rSombra = New Rectangle(r2.X + 5, r2.Y + 4, r2.Width - 6, r2.Height - 11)

                    lGradiente = New Drawing2D.LinearGradientBrush(rBorde, Color.White, Color.FromArgb(100, oColor), Drawing2D.LinearGradientMode.Vertical)
                    lGradienteB = New Drawing2D.LinearGradientBrush(rProgre, oColor, Color.FromArgb(1, oColor), Drawing2D.LinearGradientMode.Vertical)
                End If

                If aPorcentajes.Length > 1 Then
                    Dim iObjetivo As Integer = aPorcentajes(1)
                    ' Example: width 106 and target 75 give X + 3 + Round(75.49) = X + 78. The
                    ' marker is the 3 px strip ending there, shaded from faint to solid target
                    ' colour. A target of 0 would start the strip at X, so it is moved to X + 1.
                    Dim xObjetivo As Integer = r2.X + 3 + Math.Round((r2.Width - 6) * iObjetivo * 0.01 + 0.49)
                    Dim wObjetivo As Integer = xObjetivo - 3
                    If wObjetivo < r2.X + 2 Then wObjetivo = r2.X + 1
                    rSombraObjetivo = New Rectangle(wObjetivo, r2.Y + 4, xObjetivo - wObjetivo, r2.Height - 5)
                    lGradienteSombra = New Drawing2D.LinearGradientBrush(rSombraObjetivo, Color.FromArgb(50, aColores(1)), aColores(1), Drawing2D.LinearGradientMode.Horizontal)
                End If

                rMarco = New Rectangle(r2.X + 1, r2.Y + 1, r2.Width - 2, r2.Height - 4)
            Else
                rBorde = New Rectangle(r2.X + 5, r2.Y + 2, r2.Width - 6, r2.Height / 2)
                rProgre = New Rectangle(r2.X + 6, rBorde.Bottom - 1, r2.Width - 7, r2.Height - rBorde.Height)
                rSombra = New Rectangle(r2.X + 3, r2.Y + 1, r2.Width - 4, r2.Height)

                lGradiente = New Drawing2D.LinearGradientBrush(rBorde, Color.White, Color.FromArgb(200, oColor), Drawing2D.LinearGradientMode.Vertical)
                lGradienteB = New Drawing2D.LinearGradientBrush(rProgre, oColor, Color.FromArgb(51, oColor), Drawing2D.LinearGradientMode.Vertical)
            End If

            ' Painting order is background, frame, white backing, upper and lower bands, then the
            ' marker. Content and the error icon come last, so they are drawn over the bar.
            e.PaintBackground(e.CellBounds, True)
            If sBorde Then e.Graphics.DrawRectangle(Pens.DimGray, rMarco)
            If lGradiente IsNot Nothing Then
                e.Graphics.FillRectangle(Brushes.White, rSombra)
                e.Graphics.FillRectangle(lGradiente, rBorde)
                e.Graphics.FillRectangle(lGradienteB, rProgre)
            End If
            If lGradienteSombra IsNot Nothing Then
                e.Graphics.FillRectangle(lGradienteSombra, rSombraObjetivo)
            End If


            e.PaintContent(r2)
            e.Paint(r2, DataGridViewPaintParts.ErrorIcon)
            e.Handled = True


        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            If lGradiente IsNot Nothing Then
                lGradiente.Dispose()
                lGradiente = Nothing
            End If
            If lGradienteB IsNot Nothing Then
                lGradienteB.Dispose()
                lGradienteB = Nothing
            End If
            If lGradienteSombra IsNot Nothing Then
                lGradienteSombra.Dispose()
                lGradienteSombra = Nothing
            End If
        End Try
    End Sub

End Class
