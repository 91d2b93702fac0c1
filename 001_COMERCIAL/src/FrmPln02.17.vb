' Builds a one-page production order report for a single product as an Excel workbook through
' Office interop, then saves it as both .xlsx and PDF in a fixed folder. A pipe-delimited string
' supplies the title and the order and process header fields. The rows of the dgvRpt grid supply
' the structure table. The method reads form state shared with the rest of the class:
' iDecimalesUnidades picks a number format, and dgvRpt must already be filled before the call.
' TerminaApp runs first, before a new Excel instance is started. Any error inside the Try closes
' Excel without saving and shows the message.
Imports System.Data.SqlClient
Imports COMERCIAL.Correo
Imports System.Net.Mail
Imports System.ServiceModel

Partial Public Class FrmPln02
    Inherits Form

#Region "IMPRESION DE PLANEACION POR PRODUCTO"
    ''' <summary>
    ''' Fills the sheet top to bottom in fixed bands. Rows 2 to 6 hold the date and titles, rows 7
    ''' to 12 the order and process data, and rows 13 to 15 a start-of-operation form with blank
    ''' cells. Rows 16 to 20 hold an observations box, and rows 21 onward the structure table. Field
    ''' positions in sCadena are tied to exact cells, so reordering the string's fields moves values
    ''' under the wrong labels.
    ''' </summary>
    Private Sub rptPorProducto(ByVal sCadena As String)
        '-----------------------------------------
        TerminaApp()
        '----------------------------------------
        Dim x As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim libro As Microsoft.Office.Interop.Excel.Workbook = x.Workbooks.Add()
        ' Only set inside the Try; the Catch path never reads it.
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            Dim FormatNumber As String = Nothing
            Dim sCadDatos() As String
            Dim iRenglon As Integer
            Dim sRuta As String
            ' Each setting gives one more decimal place than its value; for example, 2 selects
            ' "#,##0.000" with three places. A value outside 0 to 4 leaves FormatNumber as
            ' Nothing.
            Select Case iDecimalesUnidades
                Case 0
                    FormatNumber = "#,##0.0"
                Case 1
                    FormatNumber = "#,##0.00"
                Case 2
                    FormatNumber = "#,##0.000"
                Case 3
                    FormatNumber = "#,##0.0000"
                Case 4
                    FormatNumber = "#,##0.00000"
            End Select
            ' Fields are separated by "|". Indexes 0 to 22 are read below, so the string must
            ' hold at least 23 fields. With fewer, the first missing index throws, the Catch shows
            ' the message, and the workbook is left half built.
            sCadDatos = sCadena.Split("|"c)
            ' Worksheets.Add inserts the new sheet before the active one. All later writes go
            ' through hoja.
            hoja = libro.Worksheets.Add()
            ' Activation must come before the gridline change below, because ActiveWindow settings
            ' apply to whichever sheet is active.
            hoja.Activate()
            'Agregar dimensiones y datos de encabezado
            hoja.Columns("F:F").ColumnWidth = 16.71
            ' Hides gridlines only on the sheet activated above, so the printed and PDF output
            ' shows just the borders drawn here.
            x.ActiveWindow.DisplayGridlines = False

            'TITULO------------------------------------------------------------------------------------------------------
            hoja.Cells.Item(2, 3) = FormatDateTime(Now, DateFormat.ShortDate)
            ' Merged title cell for the report date, right aligned, 18 point bold.
            With hoja.Range("A2:C2")
                .MergeCells = True
                .HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                .Font.Size = 18
                .Font.Bold = True
            End With

            ' Fields 0 and 1 go to A3 and A6, under the date and the main title; field 2 goes to
            ' C7, beside the "Serie" label.
            hoja.Cells.Item(3, 1) = sCadDatos(0)
            hoja.Cells.Item(5, 2) = "ORDEN DE PRODUCCIÓN"
            With hoja.Range("A5:C5")
                .MergeCells = True
                .HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                .Font.Size = 14
                .Font.Bold = True
            End With
            hoja.Cells.Item(6, 1) = sCadDatos(1)
            hoja.Cells.Item(7, 2) = "Serie"
            hoja.Cells.Item(7, 3) = sCadDatos(2)
            'INFORMACION DEL PROCESO------------------------------------------------------------------------------------
            hoja.Cells.Item(7, 1) = "INFORMACIÓN DEL PEDIDO"
            hoja.Cells.Item(7, 7) = "INFORMACIÓN DEL PROCESO"
            ' VB's RGB packs red in the low byte, the same order Excel's Interior.Color reads, so
            ' RGB(10, 50, 90) is red 10, green 50, blue 90. Excel range addresses ignore letter
            ' case, so "j7" is the same as "J7".
            With hoja.Range("A7:j7")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(10, 50, 90)
            End With
            ' Rows 8 to 12 alternate a boxed label cell with a boxed value cell. Fields 3 to 22
            ' fill the value cells left to right, then top to bottom. For example, field 3 lands
            ' in B8 inside a box over B8:D8, and field 4 lands in E8 inside a box over E8:H8.
            hoja.Cells.Item(8, 1) = "Clave"
            hoja.Range("A8:A8").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(8, 2) = sCadDatos(3)
            hoja.Range("B8:D8").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(8, 5) = sCadDatos(4)
            hoja.Range("E8:H8").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(8, 9) = "Proceso"
            hoja.Range("I8:I8").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(8, 10) = sCadDatos(5)
            hoja.Range("J8:J8").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(9, 1) = "Cliente"
            ' The third BorderAround2 argument is a ColorIndex. Where a bare number is passed
            ' instead of xlColorIndexAutomatic, that border takes the workbook palette color at
            ' that index.
            hoja.Range("A9:A9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (36))
            hoja.Cells.Item(9, 2) = sCadDatos(6)
            hoja.Range("B9:D9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(9, 5) = "Empaque"
            hoja.Range("E9:E9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(9, 6) = sCadDatos(7)
            hoja.Range("F9:H9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (44))
            hoja.Cells.Item(9, 9) = "Personas"
            hoja.Range("I9:I9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(9, 10) = sCadDatos(8)
            hoja.Range("J9:J9").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 1) = "Cantidad"
            hoja.Range("A10:A10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 2) = sCadDatos(9)
            hoja.Range("B10:B10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 3) = "Cant Emp"
            hoja.Range("C10:C10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 4) = sCadDatos(10)
            hoja.Range("D10:D10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 5) = "Piezas"
            hoja.Range("E10:E10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 6) = sCadDatos(11)
            hoja.Range("F10:F10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 7) = "P Unit(Gr)"
            hoja.Range("G10:G10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 8) = sCadDatos(12)
            hoja.Range("H10:H10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 9) = "PU Colada"
            hoja.Range("I10:I10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(10, 10) = sCadDatos(13)
            hoja.Range("J10:J10").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(11, 1) = "OC Cliente"
            hoja.Range("A11:A11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (36))
            hoja.Cells.Item(11, 2) = sCadDatos(14)
            hoja.Range("B11:B11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(11, 3) = "F Cliente"
            hoja.Range("C11:C11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(11, 4) = sCadDatos(15)
            hoja.Range("D11:D11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (15))
            hoja.Cells.Item(11, 5) = "Máquina"
            hoja.Range("E11:E11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(11, 6) = sCadDatos(16)
            hoja.Range("F11:H11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (45))
            hoja.Cells.Item(11, 9) = "Ciclo Seg"
            hoja.Range("I11:I11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(11, 10) = sCadDatos(17)
            hoja.Range("j11:J11").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(12, 1) = "Inicia"
            hoja.Range("A12:A12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(12, 2) = sCadDatos(18)
            ' With the color argument omitted, BorderAround2 uses its default color for this box.
            hoja.Range("B12:B12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(12, 3) = "Termina"
            hoja.Range("C12:C12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(12, 4) = sCadDatos(19)
            hoja.Range("D12:D12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(12, 5) = "Operación"
            hoja.Range("E12:E12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(12, 6) = sCadDatos(20)
            hoja.Range("F12:f12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(12, 7) = "U Prod"
            hoja.Range("G12:G12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (2))
            hoja.Cells.Item(12, 8) = sCadDatos(21)
            hoja.Range("H12:H12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (43))
            hoja.Cells.Item(12, 9) = "Horas"
            hoja.Range("I12:I12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
            hoja.Cells.Item(12, 10) = sCadDatos(22)
            hoja.Range("j12:j12").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            'ARRANQUE DE OPERACION----------------------------------------------------------------------------------------
            hoja.Cells.Item(13, 2) = "Arranque de operación "
            With hoja.Range("A13:j13")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(0, 50, 90)
            End With
            ' Rows 14 and 15 are a form to fill in by hand: each label is followed by an empty
            ' bordered cell, and no data from sCadena is written here.
            hoja.Cells.Item(14, 1) = "Fecha"
            hoja.Range("A14:A14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, (41))
            hoja.Range("B14:B14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(14, 3) = "Turno"
            hoja.Range("C14:C14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Range("D14:D14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(14, 5) = "Confirmación"
            hoja.Range("E14:E14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Range("F14:F14").BorderAround2(, (Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin), (Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic))
            hoja.Cells.Item(14, 8) = "MP Sobrante"
            hoja.Range("H14:H14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Range("i14:j14").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(15, 1) = "Etiquetas"
            hoja.Range("A15:A15").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            ' The B15:I15 box and the D15:J15 box overlap, so the labels "Etiquetas" and "Firma"
            ' each sit next to a wide empty area.
            hoja.Range("B15:I15").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Cells.Item(15, 3) = "Firma"
            hoja.Range("C15:C15").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            hoja.Range("D15:J15").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
            'OBSERVACIONES DE INGENIERIA----------------------------------------------------------------------------------
            hoja.Cells.Item(16, 1) = "OBSERVACIONES DE INGENIERIA"
            ' The observations header uses font palette index 14. A17:J20 is then framed with a
            ' thick border, with four sign-off labels spread across row 17.
            With hoja.Range("A16:j16")
                .Font.ColorIndex = 14
                .Interior.Color = RGB(0, 60, 255)
            End With
            hoja.Range("A17:j20").BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThick)
            hoja.Cells.Item(17, 1) = "Ingenieria"
            hoja.Cells.Item(17, 5) = "Calidad"
            hoja.Cells.Item(17, 8) = "Planeación"
            hoja.Cells.Item(17, 10) = "Supervisor"
            'ESTRUCTURA---------------------------------------------------------------------------------------------------
            hoja.Cells.Item(21, 2) = "ESTRUCTURA"
            With hoja.Range("A21:j21")
                .Font.ColorIndex = 2
                .Interior.Color = RGB(0, 45, 10)
            End With
            ' These four headers match the four grid columns copied into sheet columns A to D by
            ' the loop below.
            hoja.Cells.Item(22, 1) = "Código"
            hoja.Cells.Item(22, 2) = "Descripción"
            hoja.Cells.Item(22, 3) = "Unidad de Medida"
            hoja.Cells.Item(22, 4) = "Cant. Requerida"
            ' iRenglon is the next free sheet row. After the loop it is 23 plus the grid row
            ' count; with 3 rows, rows 23 to 25 are filled and iRenglon ends at 26.
            iRenglon = 23
            ' Every grid row is copied. With no rows the loop does not run and only the headers are
            ' printed.
            For r As Integer = 0 To (dgvRpt.Rows.Count - 1) Step 1
                ' Grid columns 3, 4, 5 and 6 are written to sheet columns A, B, C and D, one sheet
                ' row per grid row, starting at row 23.
                hoja.Cells.Item(iRenglon, 1) = dgvRpt.Item(3, r).Value
                hoja.Cells.Item(iRenglon, 2) = dgvRpt.Item(4, r).Value
                hoja.Cells.Item(iRenglon, 3) = dgvRpt.Item(5, r).Value
                hoja.Cells.Item(iRenglon, 4) = dgvRpt.Item(6, r).Value
                iRenglon += 1
            Next
            ' The frame runs from row 23 to iRenglon, one row past the last data row. With 3 grid
            ' rows it covers A23:J26, and with an empty grid it covers A23:J23.
            hoja.Range("A23:J" & iRenglon).BorderAround2(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, 16)
            'AJUSTAR PAGINA----------------------------------------------------------------------------------------------- 
            hoja.PageSetup.Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlPortrait
            hoja.PageSetup.Zoom = False
            hoja.PageSetup.FitToPagesWide = 1
            hoja.PageSetup.FitToPagesTall = 1
            ' Day and month are not zero padded, so day 5 of month 3 gives
            ' "PlaneacionPorProducto5-3-" followed by the year. Reports made on the same day share
            ' one name.
            Dim sNombre As String = "PlaneacionPorProducto" & Now.Day & "-" & Now.Month & "-" & Now.Year
            ' With alerts off, SaveAs replaces an existing file of the same name without asking.
            ' If the folder does not exist, SaveAs throws and the Catch runs.
            x.DisplayAlerts = False
            libro.SaveAs("C:\ReportesProduccion\" & sNombre & ".xlsx")
            ' Arguments after the file name set standard quality, include document properties, and
            ' honor print areas. The final True opens the PDF once it is written.
            libro.ExportAsFixedFormat(Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF, "C:\ReportesProduccion\" & sNombre & ".pdf", Microsoft.Office.Interop.Excel.XlFixedFormatQuality.xlQualityStandard, True, False, , , True)
            x.Application.Visible = False
            ' The workbook is already saved, so it is closed without saving again. Excel is then
            ' quit and the local references dropped.
            libro.Close(False)
            x.Quit()
            hoja = Nothing
            libro = Nothing
            x = Nothing
        Catch ex As Exception

            ' Closing with False discards the partly built workbook. Nothing is saved unless the
            ' failure came after SaveAs.
            x.Application.Visible = False
            libro.Close(False)
            x.Quit()
            hoja = Nothing
            libro = Nothing
            x = Nothing
            ' Only the message is shown and the exception is not rethrown, so the caller carries
            ' on as if the report had finished.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
End Class
