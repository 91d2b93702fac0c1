' Builds two layouts of a product label in Excel from one delimited string, then saves each as an
' .xlsx workbook and a PDF. Each method splits its input on DelimitadorCadenas.Cdena and adds a
' worksheet to a new workbook. It writes chosen fields and fixed captions into cells, draws a
' border and fits the page to one sheet. It then saves under C:\ReportesProduccion and exports a
' PDF of the same name, which opens afterwards. The methods share only iDecimalesUnidades and
' differ in cell placement, ranges, orientation and file prefix; any error is shown in a message
' box.
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Sockets
Imports System.Data.Common
Imports System.Reflection


Partial Public Class FrmPln02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Landscape label. The highest index read is 6, so the string needs at least seven fields;
    ''' fewer make StringArr throw IndexOutOfRangeException, which the Catch reports.
    ''' </summary>
    Private Sub rptEtiqueta3(ByVal sCadena As String)

        ' Excel and its workbook are created outside the Try, so a failure to start the COM
        ' application is not handled here.
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlWorkSheet As Excel.Worksheet = Nothing
        Dim sFormato As String = Nothing

        Try
            ' Each value from 0 to 4 picks a pattern with one more decimal than the value, so 2
            ' gives "#,##0.000"; any other value leaves sFormato as Nothing.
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

            ''DESDRGAR UNA LINEA EN cADENAS
            Dim StringArr() As String = sCadena.Split(DelimitadorCadenas.Cdena)
            ' The label goes on this added sheet. Activate is needed because DisplayGridlines
            ' belongs to the window and applies to the active sheet.
            xlWorkSheet = xlWorkBook.Worksheets.Add

            ''ACTIVA HOJS
            xlWorkSheet.Activate()

            ' Oculta o muestra las líneas de división de las columnas
            xlApp.ActiveWindow.DisplayGridlines = True

            ''etiquetas
            xlWorkSheet.Cells(1, 1) = FormatDateTime(Now, DateFormat.LongDate)
            With xlWorkSheet.Range("A6:F9")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                .Font.Size = 10
                .Font.Bold = True
            End With


            ' Field 3 is written three times on this label: in C1 beside the date, in B4 beside
            ' the lot caption, and in Q15.
            xlWorkSheet.Cells(1, 3) = StringArr(3)


            '' etiqueta de cantidad 
            xlWorkSheet.Cells(2, 1) = StringArr(2)

            ' The caption sits in C2, on the same row as field 2 in A2.
            xlWorkSheet.Cells(2, 3) = "CANTIDAD"
            xlWorkSheet.Cells(3, 1) = StringArr(1)
            xlWorkSheet.Cells(4, 1) = "O.F. / LOTE"
            ' Field 3 is the order's lot, as on the O.F. / LOTE line of rptEtiqueta4.
            xlWorkSheet.Cells(4, 2) = StringArr(3)

            ' Bold rows 10 to 12 cover the OC and CODE lines written next.
            With xlWorkSheet.Range("A10:F12")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                .Font.Size = 10
                .Font.Bold = True

            End With

            xlWorkSheet.Cells(10, 1) = "OC:"
            xlWorkSheet.Cells(10, 2) = StringArr(6)

            xlWorkSheet.Cells(11, 1) = "CODE:"
            xlWorkSheet.Cells(11, 2) = StringArr(4)

            xlWorkSheet.Cells(15, 17) = StringArr(3)
            ' The border frames A1:F14, so Q15 falls outside it, though it is still inside the
            ' used range that is fitted to the page.
            With xlWorkSheet.Range("A1:F14")
                .BorderAround2(, ColorIndex:=XlColorIndex.xlColorIndexAutomatic)
            End With

            ''configuracion de hoja

            xlWorkSheet.PageSetup.Orientation = 2
            ' Orientation 2 is landscape. Zoom must be False for the FitToPages settings to take
            ' effect, squeezing everything to one page.
            xlWorkSheet.PageSetup.Zoom = False
            xlWorkSheet.PageSetup.FitToPagesWide = 1
            xlWorkSheet.PageSetup.FitToPagesTall = 1


            ' There is no separator between prefix and day, so day 5 of month 3 gives
            ' "etiquetaProducto15-3-" followed by the year; one name per day.
            Dim Nombre As String = String.Concat("etiquetaProducto1",
                                                 Now.Day & "-",
                                                 Now.Month & "-",
                                                 CStr(Now.Year))

            ' Alerts are off so a second label on the same day overwrites the file without a
            ' prompt. A missing folder still throws and is caught.
            xlApp.DisplayAlerts = False
            xlWorkBook.SaveAs("C:\ReportesProduccion\" & Nombre & ".xlsx")
            xlApp.DisplayAlerts = True

            ' OpenAfterPublish makes Excel open the PDF in the default viewer once it is written.
            xlWorkBook.ExportAsFixedFormat(Type:=Excel.XlFixedFormatType.xlTypePDF,
                                                   Filename:="C:\ReportesProduccion\" & Nombre & ".pdf",
                                                   Quality:=XlFixedFormatQuality.xlQualityStandard,
                                                   IncludeDocProperties:=True,
                                                   IgnorePrintAreas:=True,
                                                   From:=Missing.Value,
                                                   To:=Missing.Value,
                                                   OpenAfterPublish:=True,
                                                   FixedFormatExtClassPtr:=Missing.Value)

            ' Excel stays running and visible with the workbook open; clearing the variables below
            ' does not call Quit.
            xlApp.Application.Visible = True

            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing

        Catch ex As Exception

            ' On error the instance is hidden instead of closed, so the half-built workbook is not
            ' left on screen.
            xlApp.Application.Visible = False
            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Portrait label. It reads up to index 7, so the string needs at least eight fields, or the
    ''' Catch shows the index error.
    ''' </summary>
    Private Sub rptEtiqueta4(ByVal sCadena As String)

        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlWorkSheet As Excel.Worksheet = Nothing
        Dim sFormato As String = Nothing

        Try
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

            ''DESDRGAR UNA LINEA EN cADENAS
            Dim StringArr() As String = sCadena.Split(DelimitadorCadenas.Cdena)
            xlWorkSheet = xlWorkBook.Worksheets.Add

            ''ACTIVA HOJS
            xlWorkSheet.Activate()

            ' Oculta o muestra las líneas de división de las columnas
            xlApp.ActiveWindow.DisplayGridlines = True

            ''etiquetas
            xlWorkSheet.Cells(1, 5) = FormatDateTime(Now, DateFormat.LongDate)
            ' Rows 6 to 9 hold the OC and CODE lines written below.
            With xlWorkSheet.Range("A6:F9")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                .Font.Size = 10
                .Font.Bold = True
            End With


            xlWorkSheet.Cells(4, 1) = "O.F / LOTE"
            xlWorkSheet.Cells(4, 2) = StringArr(3)


            '' etiqueta de cantidad 
            xlWorkSheet.Cells(10, 1) = StringArr(3)

            ' E1 first received the date; this assignment replaces it with field 2, placed right
            ' of the caption in D1.
            xlWorkSheet.Cells(1, 5) = StringArr(2)
            xlWorkSheet.Cells(1, 4) = "CANTIDAD:"
            ' Field 7 goes in E2, directly under field 2.
            xlWorkSheet.Cells(2, 5) = StringArr(7)
            xlWorkSheet.Cells(6, 1) = "OC:"
            ' Field 6 is the customer's order, as on the OC line of rptEtiqueta3.
            xlWorkSheet.Cells(6, 2) = StringArr(6)
            xlWorkSheet.Cells(7, 1) = "CODE:"
            xlWorkSheet.Cells(7, 2) = StringArr(4)
            ' These 11-point bold rows cover field 3 in A10.
            With xlWorkSheet.Range("A10:F12")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                .Font.Size = 11
                .Font.Bold = True

            End With
            ' Row 13 lies outside both the bold range and the A1:F10 border.
            xlWorkSheet.Cells(13, 1) = StringArr(1)

            With xlWorkSheet.Range("A1:F10")
                .BorderAround2(, ColorIndex:=XlColorIndex.xlColorIndexAutomatic)
            End With

            ''configuracion de hoja

            xlWorkSheet.PageSetup.Orientation = 1
            ' Orientation was just set to 1, portrait. Zoom False lets the one-page-wide,
            ' one-page-tall fit apply.
            xlWorkSheet.PageSetup.Zoom = False
            xlWorkSheet.PageSetup.FitToPagesWide = 1
            xlWorkSheet.PageSetup.FitToPagesTall = 1


            ' The distinct prefix keeps this label's files from overwriting those of rptEtiqueta3
            ' on the same day.
            Dim Nombre As String = String.Concat("etiquetaProducto2",
                                                 Now.Day & "-",
                                                 Now.Month & "-",
                                                 CStr(Now.Year))

            ' Suppresses the overwrite prompt for an existing file of the same name.
            xlApp.DisplayAlerts = False
            xlWorkBook.SaveAs("C:\ReportesProduccion\" & Nombre & ".xlsx")
            xlApp.DisplayAlerts = True

            xlWorkBook.ExportAsFixedFormat(Type:=Excel.XlFixedFormatType.xlTypePDF,
                                                   Filename:="C:\ReportesProduccion\" & Nombre & ".pdf",
                                                   Quality:=XlFixedFormatQuality.xlQualityStandard,
                                                   IncludeDocProperties:=True,
                                                   IgnorePrintAreas:=True,
                                                   From:=Missing.Value,
                                                   To:=Missing.Value,
                                                   OpenAfterPublish:=True,
                                                   FixedFormatExtClassPtr:=Missing.Value)

            ' Excel is left running and visible, as in rptEtiqueta3.
            xlApp.Application.Visible = True

            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing

        Catch ex As Exception

            ' Hides the instance before showing the error text.
            xlApp.Application.Visible = False
            xlWorkSheet = Nothing
            xlWorkBook = Nothing
            xlApp = Nothing
            MessageBox.Show(ex.Message)
        End Try

    End Sub


End Class
