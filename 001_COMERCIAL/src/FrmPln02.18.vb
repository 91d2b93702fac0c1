' Builds a printable production-order sheet in a new Excel workbook through Office Interop, from
' the "|"-separated header values in sCadena and the rows of the dgvRpt grid. The header fields
' fill fixed cells in rows 4 to 9, fixed labels and colour bands lay out rows 7 to 19, and each
' grid row then takes a three-row block from row 20. The workbook is saved as .xlsx, exported to
' PDF in the same folder under a name built from today's date, and Excel is left visible for the
' user.
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.Office.Interop

Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core


Partial Public Class FrmPln02
    Private Sub rptAgrupadoPorMP(sCadena As String)
        ' Excel starts and the workbook is created before the Try, so if either step throws, the
        ' Catch below does not handle it.
        Dim xlApp As Excel.Application = New Excel.Application()
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add()
        Dim xlWorkSheet As Excel.Worksheet = Nothing
        Try
            Dim sFormato As String = Nothing
            ' Maps iDecimalesUnidades to a format with one more decimal place than its value; for
            ' example, 2 gives "#,##0.000". Any value outside 0 to 4 leaves sFormato as Nothing.
            Select Case iDecimalesUnidades
                Case 0
                    sFormato = "#,##0.0"
                Case 1
                    sFormato = "#,##0.00"
                Case 2
                    sFormato = "#,##0.000"
                Case 3
                    sFormato = "#,##0.0000"
                Case 4
                    sFormato = "#,##0.00000"
            End Select

            ' Fields are read by position up to index 7, so sCadena needs at least eight
            ' "|"-separated values. With fewer, the index error lands in the Catch and only its
            ' message is shown. A "|" inside a value shifts every later field.
            Dim aCodigos() As String = sCadena.Split(New Char() {"|"c})

            ' The new sheet becomes the active sheet of the new workbook. Activate keeps it
            ' active, because the gridline setting below acts on whatever the active window shows.
            xlWorkSheet = xlWorkBook.Worksheets.Add()

            xlWorkSheet.Activate()
            xlWorkSheet.Columns("F:F").ColumnWidth = 25

            xlApp.ActiveWindow.DisplayGridlines = False
            ' The long date follows the current culture's format settings.
            xlWorkSheet.Cells(1, 12) = FormatDateTime(Now, DateFormat.LongDate)

            With xlWorkSheet.Range("A2:C2")
                .MergeCells = True
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                .Font.Size = 16
                .Font.Bold = True

            End With

            ' The header values go to fixed places: index 0 to A4, 1 to F6, 2 to K4, 3 to B8, 4 to
            ' E8, 5 to J8, 6 to B9 and 7 to J9.
            xlWorkSheet.Cells(4, 1) = aCodigos(0)
            xlWorkSheet.Cells(5, 6) = "ORDEN DE PRODUCCIÓN"

            With xlWorkSheet.Range("A5:C5")
                .MergeCells = True
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft

                .Font.Size = 12
                .Font.Bold = True
            End With

            xlWorkSheet.Cells(6, 6) = aCodigos(1)
            xlWorkSheet.Cells(5, 11) = "Serie"

            xlWorkSheet.Cells(4, 11) = aCodigos(2)

            xlWorkSheet.Cells(7, 4) = "INFORMACIÓN DEL PEDIDO"

            With xlWorkSheet.Range("A7:j7")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(31, 73, 125)
            End With

            xlWorkSheet.Cells(8, 1) = "Clave"
            xlWorkSheet.Range("A8:A8").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(8, 2) = aCodigos(3)
            xlWorkSheet.Range("B8:D8").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(8, 5) = aCodigos(4)
            xlWorkSheet.Range("E8:H8").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(8, 9) = "F. Cliente"
            xlWorkSheet.Range("I8:I8").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(8, 10) = aCodigos(5)
            xlWorkSheet.Range("J8:J8").BorderAround2(, Excel.XlBorderWeight.xlThin)


            xlWorkSheet.Cells(9, 1) = "Cliente"
            xlWorkSheet.Range("A9:A9").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(9, 2) = aCodigos(6)
            xlWorkSheet.Range("B9:J9").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(9, 9) = "OC CLIENTE"
            xlWorkSheet.Range("I9:I9").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(9, 10) = aCodigos(7)
            xlWorkSheet.Range("J9:J9").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(10, 1) = "OBSERVACIONES DE INGENIERIA"
            xlWorkSheet.Cells(10, 11) = "fIRMAS DE AUTORIZACIÓN"

            With xlWorkSheet.Range("A11:j11")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(31, 112, 5)
            End With

            xlWorkSheet.Range("A11:E15").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("F11:J15").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(16, 1) = "Lote Producto"
            xlWorkSheet.Range("A16:A16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("B16:C16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(16, 4) = "Caducidad"
            xlWorkSheet.Range("D16:D16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("E16:F16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(16, 7) = "Preparador"
            xlWorkSheet.Range("G16:G16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("H16:J16").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(17, 1) = "Liberación Agua"
            xlWorkSheet.Range("A17:A17").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("B17:C17").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(17, 4) = "Liberación Final"
            xlWorkSheet.Range("D17:D17").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Range("E17:J17").BorderAround2(, Excel.XlBorderWeight.xlThin)

            xlWorkSheet.Cells(18, 6) = "ESTRUCTURA"

            With xlWorkSheet.Range("A18:j18")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(230, 11, 157)
            End With


            xlWorkSheet.Cells(19, 1) = "Código"
            xlWorkSheet.Cells(19, 6) = "Descripción"
            xlWorkSheet.Cells(19, 11) = "Unidad de Medida"
            xlWorkSheet.Cells(19, 3) = "Cant. Requerida"
            xlWorkSheet.Cells(19, 5) = "Lote Interno"
            xlWorkSheet.Cells(19, 7) = "Lote Externo"
            xlWorkSheet.Cells(19, 10) = "Saldo"
            ' Each grid row takes three sheet rows so that handwritten quantities and lot numbers
            ' fit. With two rows, items land on rows 20 and 23 and iCont ends at 26. With an empty
            ' grid, iCont stays at 20.
            Dim iCont As Integer = 20
            For i As Integer = 0 To dgvRpt.Rows.Count - 1
                xlWorkSheet.Cells(iCont, 6) = dgvRpt.Item("Descripcion", i).Value
                xlWorkSheet.Cells(iCont, 1) = dgvRpt.Item("Codigo", i).Value
                xlWorkSheet.Cells(iCont, 11) = dgvRpt.Item("Unidad", i).Value
                xlWorkSheet.Cells(iCont, 10) = dgvRpt.Item("Disponible", i).Value
                iCont += 3
            Next
            ' The border runs from row 20 to iCont, one row past the last three-row block; in the
            ' two-row example that is A20:J26.
            xlWorkSheet.Range("A20:J" & iCont).BorderAround2(, Excel.XlBorderWeight.xlThin)
            xlWorkSheet.PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape
            ' Zoom must be False for the FitToPages settings to take effect; the whole sheet is
            ' then shrunk to one landscape page.
            xlWorkSheet.PageSetup.Zoom = False
            xlWorkSheet.PageSetup.FitToPagesWide = 1
            xlWorkSheet.PageSetup.FitToPagesTall = 1
            ' Day and month are not zero-padded, so day 5 of month 3 yields "5-3-". Every run on
            ' the same day produces the same name.
            Dim sNombreHoja As String = "PlaneacionPorMP" & Now.Day & "-" & Now.Month & "-" & Now.Year
            ' With alerts off, SaveAs replaces an existing file of the same name without a prompt.
            ' The folder must already exist, or SaveAs throws into the Catch.
            xlApp.DisplayAlerts = False
            xlWorkBook.SaveAs("C:\ReportesProduccion\" & sNombreHoja & ".xlsx")
            xlApp.DisplayAlerts = True

            ' The arguments request the PDF type at standard quality, include document properties,
            ' respect print areas and open the PDF after publishing, so a viewer appears alongside
            ' Excel.
            xlWorkBook.ExportAsFixedFormat(Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF, "C:\ReportesProduccion\" & sNombreHoja & ".pdf", Excel.XlFixedFormatQuality.xlQualityStandard, True, False, Type.Missing, Type.Missing, True, Type.Missing)

            ' Excel stays open for the user. Clearing the three references only drops this
            ' method's handles and does not close Excel.
            xlApp.Application.Visible = 1

            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing

        Catch ex As Exception
            ' On failure, the partly built workbook is still shown, and only the exception message
            ' reaches the user.
            xlApp.Application.Visible = 1
            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
