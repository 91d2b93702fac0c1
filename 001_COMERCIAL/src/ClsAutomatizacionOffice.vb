' Exports DataGridView contents to a new, visible Excel workbook, and sends stored messages either
' through Outlook or over SMTP. ExportarGridAExcel checks that Excel is available and hands the
' grid to GridExcelVeloz, which lays out a titled sheet, pastes the data through the clipboard,
' draws gridlines with xlCuadricula (which turns column numbers into letters through LetraColumna)
' and applies decimal formats. GridAExcel and exportarExcel build sheets cell by cell instead.
' EnvioCorreoElectronico reads the mail configuration and picks CorreoOutlook or CorreoDirecto;
' both turn stored recipient ids into addresses with ObtenerDatos. The mail path points the shared
' OdbConnection at the user-data location to read tbl00001tk, then points it back to
' FrmPrincipal.PRutaEmpresa, so queries outside those windows read the company data.
Imports System.Reflection
Imports Excel = Microsoft.Office.Interop.Excel
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class ClsAutomatizacionOffice
    ''' <summary>
    ''' Query helper used by every mail method; its queries run between the OdbConnection switches
    ''' below, so which data a call reads depends on the connection current at that moment.
    ''' </summary>
    Dim ICLSDevuelveDts As New CLSdevuelveDts
    ''' <summary>
    ''' Copied from FrmPrincipal when the instance is created, so a later change on the form is not
    ''' seen by an existing instance; it titles row 1 of each formatted export.
    ''' </summary>
    Dim nomEmpresa As String = FrmPrincipal.PNomEmpresa
    ''' <summary>
    ''' Concatenated directly into WHERE clauses on tbl00001tk to fetch the current user's address,
    ''' name, password and SMTP settings.
    ''' </summary>
    Dim idUsuario As String = FrmPrincipal.Usuario

    ''' <summary>
    ''' Returns 1 after a successful export, 2 if GridExcelVeloz reports False, and -3 when
    ''' ComprobarApliInstalada says Excel.Application is not available; the optional texts pass
    ''' straight through. GridExcelVeloz has no handler, so any exception it raises propagates out
    ''' of this function instead of producing a code.
    ''' </summary>
    Function ExportarGridAExcel(dataGrid As DataGridView,
                                Optional encabezado As String = "",
                                Optional columnasPrincipales As String = "",
                                Optional textoA3 As String = "",
                                Optional textoA4 As String = "") As Short
        Dim instaladoO As Boolean = ComprobarApliInstalada("Excel.Application")
        If instaladoO = True Then
            Dim exportoO As Boolean = GridExcelVeloz(dataGrid, encabezado, columnasPrincipales, textoA3, textoA4)
            If exportoO = True Then
                Return 1
            Else
                Return 2
            End If
        Else
            Return -3
        End If
    End Function
    ''' <summary>
    ''' Builds the same titled layout as GridExcelVeloz, but writes each cell through COM and sets a
    ''' border and number format per cell. Columns listed in columnasPrincipales come first, in list
    ''' order, and the other visible columns follow in grid order. Returns True when the sheet is
    ''' complete; otherwise it shows the error with the grid row and column of the last text cell
    ''' reached and returns False.
    ''' </summary>
    Private Function GridAExcel(dataGrid As DataGridView,
                                Optional encabezado As String = "",
                                Optional columnasPrincipales As String = "",
                                Optional textoA3 As String = "",
                                Optional textoA4 As String = "") As Boolean
        ' Grid row and column of the last non-date cell written, used only to locate a failure in
        ' the error message.
        Dim aux2 As Integer = 0
        Dim aux3 As Integer = 0

        Try
            Dim appExcel As Excel.Application = New Excel.Application()
            Dim libro As Excel.Workbook = appExcel.Workbooks.Add()
            Dim hoja As Excel.Worksheet = libro.Worksheets.Add()
            Dim app_version As String
            Dim columnas As Integer = dataGrid.ColumnCount
            ' Split keeps the spaces around each entry, so entries are always compared through
            ' Trim. An empty columnasPrincipales still yields one empty entry, which is why flag
            ' is set only when the list is not empty.
            Dim arr As Array = columnasPrincipales.Split(",")
            Dim flag As Integer = 0
            Dim aux As Integer
            Dim k As Integer

            ' Picks the Excel format for decimal values from OdbConnection.iDecimalesUnidades: 1
            ' to 4 give that many decimal places, and any other value, 0 included, gives five.
            If OdbConnection.iDecimalesUnidades = 1 Then
                app_version = "0.0"
            ElseIf OdbConnection.iDecimalesUnidades = 2 Then
                app_version = "0.00"
            ElseIf OdbConnection.iDecimalesUnidades = 3 Then
                app_version = "0.000"
            ElseIf OdbConnection.iDecimalesUnidades = 4 Then
                app_version = "0.0000"
            Else
                app_version = "0.00000"
            End If
            ' Excel is shown before filling, so the user sees the sheet while it is being built.
            appExcel.Application.Visible = True

            'Si se definieron las columnas principales, estas se encolorearan para ayudar al usuario a copiar y pesgar de forma veloz
            If columnasPrincipales <> "" Then
                ' flag counts the listed entries whether or not each matches a grid header, so
                ' every entry reserves one leading column, and an unmatched entry leaves its
                ' column empty.
                flag = arr.Length
                For i = 0 To flag - 1
                    For j = 0 To dataGrid.Columns.Count - 1
                        If dataGrid.Columns(j).HeaderText = Trim(arr(i)) Then
                            ' Row 7 labels main column i at sheet column i + 1, the same slot its
                            ' data takes below.
                            hoja.Cells(7, i + 1) = Trim(arr(i))

                            hoja.Range(hoja.Cells(7, i + 1), hoja.Cells(7, i + 1)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(255, 255, 0))
                            hoja.Range(hoja.Cells(7, i + 1), hoja.Cells(7, i + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                        End If
                    Next
                Next
            End If

            ' aux counts the columns skipped so far, hidden or main, so visible non-main column j
            ' lands at sheet column j + 1 + flag - aux. Example: grid columns Id (hidden), Clave,
            ' Nombre, Precio with columnasPrincipales = "Clave" give flag 1. Id raises aux to 1;
            ' Clave goes to column 1 and aux becomes 2; Nombre lands at 2 + 1 + 1 - 2 = 2 and
            ' Precio at 3.
            aux = 0
            For j = 0 To columnas - 1
                If dataGrid.Columns(j).Visible = True Then
                    ' InStr makes this a substring test against the whole list, while the inner
                    ' loop places the header only on an exact trimmed match with one entry.
                    If InStr(1, columnasPrincipales, dataGrid.Columns(j).HeaderText) = 0 Then
                        hoja.Cells(8, j + 1 + flag - aux) = dataGrid.Columns(j).HeaderText

                        hoja.Range(hoja.Cells(8, j + 1 + flag - aux), hoja.Cells(8, j + 1 + flag - aux)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(255, 255, 235))
                        hoja.Range(hoja.Cells(8, j + 1 + flag - aux), hoja.Cells(8, j + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                        Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                    Else
                        For a = 0 To flag - 1
                            If dataGrid.Columns(j).HeaderText = Trim(arr(a)) Then
                                hoja.Cells(8, a + 1) = dataGrid.Columns(j).HeaderText
                                hoja.Range(hoja.Cells(8, a + 1), hoja.Cells(8, a + 1)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(255, 255, 255))
                                hoja.Range(hoja.Cells(8, a + 1), hoja.Cells(8, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                       Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)

                                aux = aux + 1
                            End If
                        Next
                    End If
                Else
                    aux = aux + 1
                End If
            Next

            'COMBINAR CELDAS
            hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, columnas - aux + flag)).Merge(True)
            ' Rows 1, 2 and 6 are merged across columnas - aux + flag columns, the number of
            ' placed columns; in the example above that is 4 - 2 + 1 = 3.
            hoja.Cells(1, 1) = nomEmpresa

            hoja.Rows(1, Missing.Value).Font.Bold = True
            hoja.Rows(1, Missing.Value).Font.Size = 14
            hoja.Rows(1, Missing.Value).HorizontalAlignment = 2

            hoja.Range(hoja.Cells(2, 1), hoja.Cells(2, columnas - aux + flag)).Merge(True)
            hoja.Cells(2, 1) = "LORLERELi® Producción"
            ' Rows 3 and 4 carry the caller's optional texts in column A, unmerged.
            hoja.Cells(3, 1) = textoA3
            hoja.Cells(4, 1) = textoA4

            ' Data runs from row 9 to RowCount + 8, so the signature labels at RowCount + 11 leave
            ' two empty rows; the second label goes in the last placed column.
            hoja.Cells(dataGrid.RowCount + 11, 1) = "ELABORÓ"
            hoja.Cells(dataGrid.RowCount + 11, columnas - aux + flag) = "REVISÓ"

            hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).Merge(True)
            ' The caption sits in merged row 6, which then gets bold Verdana, a border and a black
            ' fill across the placed width.
            hoja.Cells(6, 1) = encabezado

            hoja.Rows(6, Missing.Value).Font.Bold = True
            hoja.Rows(6, Missing.Value).Font.Size = 12
            hoja.Rows(6, Missing.Value).Font.Name = "Verdana"
            hoja.Rows(6, Missing.Value).Font.ColorIndex = 2
            hoja.Rows(6, Missing.Value).HorizontalAlignment = 3

            hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                     Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
            hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(0, 0, 0))

            'Impresión del grid
            k = dataGrid.RowCount
            ' The header pass's placement rule is recomputed for every row, and aux returns to 0
            ' at the end of each row.
            aux = 0
            For j = 0 To k - 1
                For i = 0 To columnas - 1
                    If dataGrid.Columns(i).Visible = True Then
                        If InStr(1, columnasPrincipales, dataGrid.Columns(i).HeaderText) = 0 Then

                            ' Date columns are detected by ValueType. A value whose text equals
                            ' "12:00:00 a.m." becomes an empty bordered cell, other dates are
                            ' written as they are, and DBNull is assigned directly.
                            If dataGrid.Rows(j).Cells(i).ValueType.ToString = "System.DateTime" Then

                                If Not IsDBNull(dataGrid.Rows(j).Cells(i).Value) Then
                                    If dataGrid.Rows(j).Cells(i).Value.ToString = "12:00:00 a.m." Then
                                        hoja.Cells(j + 9, i + 1 + flag - aux) = ""

                                        'Poner bordes a las Dtas vacías
                                        hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux),
                                            hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                            Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)

                                    Else
                                        hoja.Cells(j + 9, i + 1 + flag - aux) = dataGrid.Rows(j).Cells(i).Value

                                        'Poner bordes a las Dtas 
                                        hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux),
                                            hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                            Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                    End If
                                Else
                                    hoja.Cells(j + 9, i + 1 + flag - aux) = dataGrid.Rows(j).Cells(i).Value
                                    'Poner bordes a las Dtas 
                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux),
                                            hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                            Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                End If
                            Else
                                ' A column not typed as DateTime can still hold Date values at run
                                ' time; TypeName catches them, and they are written without a
                                ' number format.
                                If TypeName(dataGrid.Rows(j).Cells(i).Value) = "Date" Then
                                    hoja.Cells(j + 9, i + 1 + flag - aux) = dataGrid.Rows(j).Cells(i).Value
                                    'Poner bordes a las Dtas 
                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux),
                                            hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                            Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                Else
                                    ' cadena is the text that chooses the format. DBNull becomes
                                    ' empty, and "0" or "NeuN" become "0.0", so those cells take
                                    ' the decimal format.
                                    Dim cadena As String = ""
                                    If dataGrid.Rows(j).Cells(i).Value Is DBNull.Value Then
                                        cadena = ""
                                    Else
                                        cadena = dataGrid.Rows(j).Cells(i).Value

                                        If cadena = "0" Then 'Valores que necesariamente deban aparecer como 0.0 en Excel
                                            cadena = "0.0"
                                        ElseIf cadena = "NeuN" Then
                                            ' solo pondremos 0.0 en NeuN que son los Num en Excel
                                            cadena = "0.0"
                                        End If
                                    End If
                                    ' The raw grid value is written, not cadena; cadena only
                                    ' steers the format below, except in the whole-number branch,
                                    ' where it overwrites the cell.
                                    hoja.Cells(j + 9, i + 1 + flag - aux) = dataGrid.Rows(j).Cells(i).Value

                                    aux2 = j
                                    aux3 = i

                                    'las cadena = "" no tendran numberFormat porque se daña
                                    If cadena <> "" Then
                                        ' Numeric text with a dot gets app_version, with "%"
                                        ' appended when the text contains a percent sign. Numeric
                                        ' text without a dot is set to text format "@" before
                                        ' cadena is written again, so Excel keeps it as text,
                                        ' leading zeros included. Non-numeric text only gets a
                                        ' border.
                                        If IsNumeric(cadena) Then
                                            If cadena.Contains(".") Then
                                                If Not cadena.Contains("%") Then
                                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).NumberFormat = app_version
                                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                                Else
                                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).NumberFormat = app_version & "%"
                                                    hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                                End If
                                            Else
                                                hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).NumberFormat = "@"
                                                hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                                hoja.Cells(j + 9, i + 1 + flag - aux) = cadena
                                            End If
                                        Else
                                            hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                        End If
                                    Else
                                        hoja.Range(hoja.Cells(j + 9, i + 1 + flag - aux), hoja.Cells(j + 9, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                                               Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                    End If
                                End If
                            End If
                        Else

                            ' A main column goes to sheet column a + 1 for the entry it matches,
                            ' and aux grows so the following non-main columns shift left by one.
                            For a = 0 To flag - 1
                                If dataGrid.Columns(i).HeaderText = Trim(arr(a)) Then
                                    If dataGrid.Rows(j).Cells(i).ValueType.ToString = "System.DateTime" Then
                                        If Not IsDBNull(dataGrid.Rows(j).Cells(i).Value) Then
                                            If dataGrid.Rows(j).Cells(i).Value = "12:00:00 a.m." Then
                                                hoja.Cells(j + 9, a + 1) = ""

                                                'ESPECIAL OCTUBRE 06 de 2022
                                                hoja.Range(hoja.Cells(j + 9, a + 1),
                                                        hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                                Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)

                                            Else
                                                hoja.Cells(j + 9, a + 1) = dataGrid.Rows(j).Cells(i).Value

                                                'ESPECIAL OCTUBRE 06 de 2022
                                                hoja.Range(hoja.Cells(j + 9, a + 1),
                                                        hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                                Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                            End If
                                        Else
                                            hoja.Cells(j + 9, a + 1) = dataGrid.Rows(j).Cells(i).Value

                                            'Poner bordes a las Dtas de columnas principales
                                            hoja.Range(hoja.Cells(j + 9, a + 1),
                                                    hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                            Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                        End If
                                    Else
                                        ' In main columns only numeric values whose text contains
                                        ' a dot get the decimal format; other values keep what
                                        ' Excel infers on assignment.
                                        hoja.Cells(j + 9, a + 1) = dataGrid.Rows(j).Cells(i).Value
                                        If IsNumeric(dataGrid.Rows(j).Cells(i).Value) Then
                                            If dataGrid.Rows(j).Cells(i).Value.ToString.Contains(".") Then
                                                hoja.Range(hoja.Cells(j + 9, a + 1), hoja.Cells(j + 9, a + 1)).NumberFormat = app_version
                                                hoja.Range(hoja.Cells(j + 9, a + 1), hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                            Else
                                                hoja.Range(hoja.Cells(j + 9, a + 1), hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                            End If
                                        Else
                                            hoja.Range(hoja.Cells(j + 9, a + 1), hoja.Cells(j + 9, a + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                                        End If
                                    End If
                                    aux = aux + 1
                                End If
                            Next
                        End If
                    Else
                        aux = aux + 1
                    End If
                Next
                aux = 0
            Next
            ' Bolding header row 8 and auto-fitting after all data is in lets the column widths
            ' follow the data.
            hoja.Rows(8, Missing.Value).Font.Bold = 1
            hoja.Rows(8, Missing.Value).HorizontalAlignment = 2
            hoja.Columns.AutoFit()

            ' Only the local references are released; the visible Excel instance stays open for
            ' the user.
            hoja = Nothing
            libro = Nothing
            appExcel = Nothing
            GridAExcel = True

        Catch ex As Exception
            MessageBox.Show(ex.Message & " (" & aux2 & "," & aux3 & ")")
            GridAExcel = False
        End Try
    End Function

    ''' <summary>
    ''' Sets up the same title rows as GridAExcel, then builds the whole body as tab-separated text
    ''' and pastes it at A9 in one operation. It draws a grid over the pasted block and applies
    ''' decimal formats per column, judged from the first data row. Main columns are matched exactly
    ''' after trimming. There is no exception handler: it returns True on completion, and any
    ''' failure propagates to ExportarGridAExcel's caller.
    ''' </summary>
    Private Function GridExcelVeloz(dataGrid As DataGridView,
                               Optional encabezado As String = "",
                               Optional columnasPrincipales As String = "",
                               Optional textoA3 As String = "",
                               Optional textoA4 As String = "") As Boolean
        GridExcelVeloz = False

        Dim appExcel As Excel.Application = New Excel.Application()
        Dim libro As Excel.Workbook
        Dim hoja As Excel.Worksheet
        Dim app_version As String

        libro = appExcel.Workbooks.Add()
        hoja = libro.Worksheets.Add()
        ' Counts the visible non-main columns; it sets the right edge of the drawn grid and bounds
        ' the format loop at the end.
        Dim cols As Integer
        Dim columnas As Integer = dataGrid.ColumnCount
        Dim arr As Array = columnasPrincipales.Split(",")
        Dim flag As Integer = 0
        Dim aux As Integer

        If OdbConnection.iDecimalesUnidades = 1 Then
            app_version = "0.0"
        ElseIf OdbConnection.iDecimalesUnidades = 2 Then
            app_version = "0.00"
        ElseIf OdbConnection.iDecimalesUnidades = 3 Then
            app_version = "0.000"
        ElseIf OdbConnection.iDecimalesUnidades = 4 Then
            app_version = "0.0000"
        Else
            app_version = "0.00000"
        End If

        'Validación para evitar que el valor DATE se pase como numérico 
        If encabezado = "Reporte Resumen de elementos de costos -->" Then
            ' Column D is switched to text before the paste at A9 so that pasted values there stay
            ' text; the test is an exact match on the caption the caller passes.
            hoja.Range("D:D").NumberFormat = "@"
        End If

        appExcel.Application.Visible = True

        'Si se definieron las columnas principales, estas se encolorearan para ayudar al usuario a copiar y pesgar de forma veloz
        If columnasPrincipales <> "" Then
            flag = arr.Length

            For i = 0 To flag - 1
                For j = 0 To dataGrid.Columns.Count - 1
                    If dataGrid.Columns(j).HeaderText = Trim(arr(i)) Then
                        hoja.Cells(7, i + 1) = Trim(arr(i))
                        hoja.Range(hoja.Cells(7, i + 1), hoja.Cells(7, i + 1)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(255, 0, 0))
                        hoja.Range(hoja.Cells(7, i + 1), hoja.Cells(7, i + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                        Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                    End If
                Next
            Next
        End If

        'Obtener encabezados
        aux = 0
        ' Same placement rule as GridAExcel: visible non-main column i goes to i + 1 + flag - aux,
        ' where aux counts the hidden and main columns already passed.
        For i = 0 To columnas - 1
            If dataGrid.Columns(i).Visible = True Then
                ' Any with Trim gives an exact match against each listed entry. When
                ' columnasPrincipales is empty, its single empty entry matches only a column whose
                ' header is empty.
                If Not arr.Cast(Of String).Any(Function(p) Trim(p) = dataGrid.Columns(i).HeaderText) Then
                    hoja.Cells(8, i + 1 + flag - aux) = dataGrid.Columns(i).HeaderText
                    hoja.Range(hoja.Cells(8, i + 1 + flag - aux), hoja.Cells(8, i + 1 + flag - aux)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(194, 239, 235))
                    hoja.Range(hoja.Cells(8, i + 1 + flag - aux), hoja.Cells(8, i + 1 + flag - aux)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                    Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
                    cols = cols + 1
                Else
                    For j = 0 To flag - 1
                        If dataGrid.Columns(i).HeaderText = Trim(arr(j)) Then
                            hoja.Cells(8, j + 1) = dataGrid.Columns(i).HeaderText
                            hoja.Range(hoja.Cells(8, j + 1), hoja.Cells(8, j + 1)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(235, 240, 79))
                            hoja.Range(hoja.Cells(8, j + 1), hoja.Cells(8, j + 1)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                    Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)

                            aux = aux + 1
                        End If
                    Next
                End If
            Else
                aux = aux + 1
            End If
        Next

        hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, columnas - aux + flag)).Merge(True)
        hoja.Cells(1, 1) = nomEmpresa

        hoja.Rows(1, Missing.Value).Font.Bold = True
        hoja.Rows(1, Missing.Value).Font.Size = 14

        hoja.Rows(1, Missing.Value).HorizontalAlignment = 2
        hoja.Range(hoja.Cells(2, 1), hoja.Cells(2, columnas - aux + flag)).Merge(True)
        hoja.Cells(2, 1) = "LORLERELi® Producción"

        hoja.Cells(3, 1) = textoA3
        hoja.Cells(4, 1) = textoA4

        hoja.Cells(dataGrid.RowCount + 11, 1) = "ELABORÓ"
        ' The signature labels go two empty rows below the last data row, the second in the last
        ' placed column.
        hoja.Cells(dataGrid.RowCount + 11, columnas - aux + flag) = "REVISÓ"

        hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).Merge(True)
        hoja.Cells(6, 1) = encabezado

        hoja.Rows(6, Missing.Value).Font.Bold = True
        hoja.Rows(6, Missing.Value).Font.Size = 12
        hoja.Rows(6, Missing.Value).Font.Name = "Verdana"
        hoja.Rows(6, Missing.Value).Font.ColorIndex = 2
        hoja.Rows(6, Missing.Value).HorizontalAlignment = 3

        'Cambiar el color del día 24/09/2022
        hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).BorderAround(Missing.Value, Excel.XlBorderWeight.xlThin,
                                                                   Excel.XlColorIndex.xlColorIndexAutomatic, Missing.Value)
        hoja.Range(hoja.Cells(6, 1), hoja.Cells(6, columnas - aux + flag)).Interior.Color = ColorTranslator.ToOle(Color.FromArgb(0, 236, 0))

        ' Each grid row becomes one line of text. First come the main columns in list order, found
        ' by exact header match whether visible or not; then come the visible non-main columns in
        ' grid order. Every value is followed by a tab.
        Dim filas As Integer = dataGrid.RowCount
        aux = 0
        Dim sClipBoard As String = ""
        'Carga informacion de grid a  "datos en  clipboard"
        For i = 0 To filas - 1
            For k = 0 To flag - 1
                For j = 0 To columnas - 1
                    ' A header that appears twice in the grid adds one value per occurrence, which
                    ' pushes that line's later cells one column right.
                    If dataGrid.Columns(j).HeaderText = Trim(arr(k)) Then sClipBoard &= dataGrid.Rows(i).Cells(j).Value & vbTab
                Next
            Next
            For j = 0 To columnas - 1
                If dataGrid.Columns(j).Visible = True Then '24/09/2022 para sacar las columnas ocultas       
                    If Not arr.Cast(Of String).Any(Function(p) Trim(p) = dataGrid.Columns(j).HeaderText) Then
                        If dataGrid.Rows(i).Cells(j).Value Is DBNull.Value Then
                            ' DBNull in a non-main column is written as two spaces.
                            sClipBoard &= "  " & vbTab
                        Else
                            sClipBoard &= dataGrid.Rows(i).Cells(j).Value & vbTab
                        End If
                    End If
                End If
            Next
            sClipBoard &= vbNewLine
        Next

        ' SetDataObject replaces whatever the user had on the clipboard. Paste then spreads tabs
        ' across columns and line breaks across rows from A9, under the header row 8 built above.
        System.Windows.Forms.Clipboard.SetDataObject(sClipBoard)
        hoja.Range("A9").Select()
        hoja.Paste()

        Dim posLeftCol, posTopRow As Integer
        Dim posFinRen, posFinCol As Integer
        posLeftCol = 1
        posTopRow = 9
        posFinRen = 0
        posFinCol = 0
        '-------------------------------------------------------
        hoja.Range("B500000").Select()
        ' Moving up from B500000 stops at the last filled cell in column B; posFinCol receives
        ' that row number and becomes the bottom of the grid.
        appExcel.Selection.end(Excel.XlDirection.xlUp).select()
        posFinCol = appExcel.ActiveCell.Row  'pos de la ultima col en la que hay datos
        '-------------------------------------------------------------
        hoja.Range("GG9").Select()
        appExcel.Selection.end(Excel.XlDirection.xlToLeft).select()
        ' posFinRen receives cols. The grid therefore spans column A to column cols, from row 9 to
        ' the row found above, passed to xlCuadricula as first row, first column, last row, last
        ' column. Example: cols 3 and last row 20 select A9:C20.
        posFinRen = cols 'pos de la ultima ren en la que hay datos
        Call xlCuadricula(appExcel, hoja, posTopRow, posLeftCol, posFinCol, posFinRen, 1)

        'VALIDAR EL FORMATO PARA UNIDADES DE 5 DECIMALES
        Dim letrasColumnas As String() = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "AA", "AB", "AC", "AD", "AE", "AF", "AG", "AH", "AI", "AJ", "AK", "AL", "AM", "AN"}
        ' Counts the visible columns processed so far and indexes letrasColumnas, which holds the
        ' 40 letters A to AN.
        Dim contCol As Integer = 0
        ' Row 0 alone decides each column's format; a grid with no rows leaves the formats as
        ' they are. j runs over grid columns 0 to cols - 1.
        For j = 0 To cols - 1
            If dataGrid.Columns(j).Visible = True Then '24/09/2022 para sacar las columnas ocultas    
                Dim cadena As String
                If filas = 0 OrElse dataGrid.Rows(0).Cells(j).Value Is DBNull.Value Then
                    cadena = ""
                Else
                    cadena = dataGrid.Rows(0).Cells(j).Value
                End If

                If cadena <> "" Then
                    If IsNumeric(cadena) Then
                        Dim letraCol As String = letrasColumnas(contCol) & ":" & letrasColumnas(contCol)
                        ' Only values with a dot get a column-wide format: app_version, or
                        ' app_version with "%" when the text has a percent sign. Whole numbers
                        ' keep what the paste produced.
                        If cadena.Contains(".") Then
                            If Not cadena.Contains("%") Then
                                hoja.Range(letraCol, Missing.Value).NumberFormat = app_version
                            Else
                                hoja.Range(letraCol, Missing.Value).NumberFormat = app_version & "%"
                            End If
                        End If
                    End If
                End If

                contCol = contCol + 1
            End If
        Next

        GridExcelVeloz = True
    End Function

    ''' <summary>
    ''' Selects the rectangle from (vRen1, vCol1) to (vRen2, vCol2), built as an A1 reference
    ''' through LetraColumna, and sets the color index of its outer and inner borders to pColor. It
    ''' works on the selection, so the sheet must be the active one, and the columns must stay
    ''' within the 1 to 208 that LetraColumna converts.
    ''' </summary>
    Shared Sub xlCuadricula(ByVal pExcel As Excel.Application, ByVal pHoja As Excel.Worksheet, ByVal vRen1 As Integer, ByVal vCol1 As Integer, ByVal vRen2 As Integer, ByVal vCol2 As Integer, ByVal pColor As Integer)
        pHoja.Range(LetraColumna(vCol1) & vRen1 & ":" & LetraColumna(vCol2) & vRen2).Select()
        With pExcel.Selection
            .Borders(Excel.Constants.xlLeft).ColorIndex = pColor
            .Borders(Excel.Constants.xlTop).ColorIndex = pColor
            .Borders(Excel.Constants.xlBottom).ColorIndex = pColor
            .Borders(Excel.Constants.xlRight).ColorIndex = pColor
            .Borders(Excel.Constants.xlInside).ColorIndex = pColor
            'Busca Color : excel.ColorIndex
        End With
    End Sub
    ''' <summary>
    ''' Converts a column letter from A to BZ, in either case through UCase, to its number 1 to 78
    ''' by table lookup; any other text matches no case and returns 0, the Integer default.
    ''' </summary>
    Shared Function NumColumna(ByVal pLetraCol As String) As Integer
        Select Case UCase(pLetraCol)
            Case "A"
                NumColumna = 1
            Case "B"
                NumColumna = 2
            Case "C"
                NumColumna = 3
            Case "D"
                NumColumna = 4
            Case "E"
                NumColumna = 5
            Case "F"
                NumColumna = 6
            Case "G"
                NumColumna = 7
            Case "H"
                NumColumna = 8
            Case "I"
                NumColumna = 9
            Case "J"
                NumColumna = 10
            Case "K"
                NumColumna = 11
            Case "L"
                NumColumna = 12
            Case "M"
                NumColumna = 13
            Case "N"
                NumColumna = 14
            Case "O"
                NumColumna = 15
            Case "P"
                NumColumna = 16
            Case "Q"
                NumColumna = 17
            Case "R"
                NumColumna = 18
            Case "S"
                NumColumna = 19
            Case "T"
                NumColumna = 20
            Case "U"
                NumColumna = 21
            Case "V"
                NumColumna = 22
            Case "W"
                NumColumna = 23
            Case "X"
                NumColumna = 24
            Case "Y"
                NumColumna = 25
            Case "Z"
                NumColumna = 26
            Case "AA"
                NumColumna = 27
            Case "AB"
                NumColumna = 28
            Case "AC"
                NumColumna = 29
            Case "AD"
                NumColumna = 30
            Case "AE"
                NumColumna = 31
            Case "AF"
                NumColumna = 32
            Case "AG"
                NumColumna = 33
            Case "AH"
                NumColumna = 34
            Case "AI"
                NumColumna = 35
            Case "AJ"
                NumColumna = 36
            Case "AK"
                NumColumna = 37
            Case "AL"
                NumColumna = 38
            Case "AM"
                NumColumna = 39
            Case "AN"
                NumColumna = 40
            Case "AO"
                NumColumna = 41
            Case "AP"
                NumColumna = 42
            Case "AQ"
                NumColumna = 43
            Case "AR"
                NumColumna = 44
            Case "AS"
                NumColumna = 45
            Case "AT"
                NumColumna = 46
            Case "AU"
                NumColumna = 47
            Case "AV"
                NumColumna = 48
            Case "AW"
                NumColumna = 49
            Case "AX"
                NumColumna = 50
            Case "AY"
                NumColumna = 51
            Case "AZ"
                NumColumna = 52
            Case "BA"
                NumColumna = 53
            Case "BB"
                NumColumna = 54
            Case "BC"
                NumColumna = 55
            Case "BD"
                NumColumna = 56
            Case "BE"
                NumColumna = 57
            Case "BF"
                NumColumna = 58
            Case "BG"
                NumColumna = 59
            Case "BH"
                NumColumna = 60
            Case "BI"
                NumColumna = 61
            Case "BJ"
                NumColumna = 62
            Case "BK"
                NumColumna = 63
            Case "BL"
                NumColumna = 64
            Case "BM"
                NumColumna = 65
            Case "BN"
                NumColumna = 66
            Case "BO"
                NumColumna = 67
            Case "BP"
                NumColumna = 68
            Case "BQ"
                NumColumna = 69
            Case "BR"
                NumColumna = 70
            Case "BS"
                NumColumna = 71
            Case "BT"
                NumColumna = 72
            Case "BU"
                NumColumna = 73
            Case "BV"
                NumColumna = 74
            Case "BW"
                NumColumna = 75
            Case "BX"
                NumColumna = 76
            Case "BY"
                NumColumna = 77
            Case "BZ"
                NumColumna = 78
        End Select
    End Function
    ''' <summary>
    ''' Converts a column number to letters. 1 to 26 map to A to Z through Chr(64 + n), and each
    ''' later block of 26 gets a leading letter from A to G. Example: 28 is in the second block,
    ''' giving "A" &amp; Chr(65 + 28 - 1 - 26) = "AB"; 53 gives "BA". The return type is undeclared,
    ''' so the result is an Object, and numbers above 208 match no branch and return Nothing.
    ''' </summary>
    Shared Function LetraColumna(ByVal pNumCol As Integer)
        If pNumCol <= 26 Then
            LetraColumna = Chr(65 + pNumCol - 1)
        ElseIf pNumCol <= 52 Then
            LetraColumna = "A" & Chr(65 + pNumCol - 1 - 26)
        ElseIf pNumCol <= 78 Then
            LetraColumna = "B" & Chr(65 + pNumCol - 1 - 52)
        ElseIf pNumCol <= 104 Then
            LetraColumna = "C" & Chr(65 + pNumCol - 1 - 78)
        ElseIf pNumCol <= 130 Then
            LetraColumna = "D" & Chr(65 + pNumCol - 1 - 104)
        ElseIf pNumCol <= 156 Then
            LetraColumna = "E" & Chr(65 + pNumCol - 1 - 130)
        ElseIf pNumCol <= 182 Then
            LetraColumna = "F" & Chr(65 + pNumCol - 1 - 156)
        ElseIf pNumCol <= 208 Then
            LetraColumna = "G" & Chr(65 + pNumCol - 1 - 182)
        End If
    End Function
    ''' <summary>
    ''' Plain export with no titles or formats. Row 1 gets every column's header, hidden ones
    ''' included; rows from 2 get the values of visible columns at the same column index, so a
    ''' hidden column leaves a header over an empty column. Excel is shown only after filling.
    ''' Returns True, or shows the error and returns False.
    ''' </summary>
    Function exportarExcel(ByVal dgvExport As DataGridView) As Boolean
        Dim appExcel As Excel.Application = New Excel.Application()
        Try
            Dim libro As Excel.Workbook = appExcel.Workbooks.Add()
            Dim hoja As Excel.Worksheet = libro.Worksheets.Add()

            Dim cd As Integer = dgvExport.Columns.Count  ' columnas
            Dim cr As Integer = dgvExport.Rows.Count ' filas

            For i As Integer = 1 To cd
                hoja.Cells(1, i) = dgvExport.Columns(i - 1).HeaderText.ToString()
            Next

            For f As Integer = 0 To cr - 1
                For c As Integer = 0 To cd - 1
                    If dgvExport.Columns(c).Visible = True Then
                        hoja.Cells(f + 2, c + 1) = dgvExport.Rows(f).Cells(c).Value
                    End If
                Next
            Next

            appExcel.Application.Visible = True

            hoja = Nothing
            libro = Nothing
            appExcel = Nothing
            exportarExcel = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
            exportarExcel = False
        End Try
    End Function
    ''' <summary>
    ''' Sends stored message idMensaje and reports the outcome as a code. 1 means sent, -1 the
    ''' Outlook route failed, -2 the SMTP route failed, -4 there is no row for the message with a
    ''' non-blank para_to, and -5 any exception while reading configuration or choosing the route.
    ''' The chosen sender appends datoExtra to the body and datoExtraTitulo to the subject.
    ''' </summary>
    Public Function EnvioCorreoElectronico(idMensaje As Integer, Optional datoExtra As String = "", Optional datoExtraTitulo As String = "") As Short

        Try
            ' Configuration comes from the first tblconceptostk row with ctipodoc = 5000: its
            ' valida column picks the route and its clave column holds the SMTP server name. If no
            ' such row exists, Rows(0) throws and the result is -5.
            Dim dtsConceptos As DataTable = ICLSDevuelveDts.DevuelveDTS("*", "tblconceptostk", "WHERE ctipodoc = 5000", 0).Tables(0)
            ' Only a positive result counts as found; the LTRIM filter excludes messages whose
            ' para_to is blank.
            Dim datosMensajes As Byte = ICLSDevuelveDts.DevuelveBand("ident", "tbl00002tk", "WHERE ident = " & idMensaje & " AND LTRIM(para_to) != ''")
            If datosMensajes > 0 Then
                ' valida = 2 chooses Outlook; every other value sends directly over SMTP.
                If dtsConceptos.Rows(0)("valida") = 2 Then
                    Dim resultado As Boolean = CorreoOutlook(idMensaje, datoExtra, datoExtraTitulo)

                    If resultado = True Then
                        Return 1
                    Else
                        Return -1
                    End If
                Else
                    Dim servidorSMTP As String = Trim(dtsConceptos.Rows(0)("clave"))
                    Dim CorreoUsuario As String
                    Dim NomUsuario As String

                    Dim datosPrincipal As String = FrmPrincipal.PRutaEmpresa
                    ' For AdminPAQ, the user data is read from the parent folder of the company
                    ' path: Mid with LastIndexOf keeps the text before the last backslash, so
                    ' C:\Datos\Empresa1 becomes C:\Datos. Any other system type uses the fixed
                    ' name CompacWAdmin.
                    Dim rutaDirectorioDatos As String = If(OdbConnection.sTipoSistema = "AdminPAQ", Mid(datosPrincipal, 1, datosPrincipal.LastIndexOf("\")), "CompacWAdmin")
                    ' The sender's address and full name are read while the connection points at
                    ' the user data. The connection is then restored to the company path, because
                    ' CorreoDirecto starts with its own query on the message tables.
                    OdbConnection.CreaConnection(rutaDirectorioDatos, OdbConnection.sTipoSistema)


                    CorreoUsuario = Trim(ICLSDevuelveDts.DevuelveValor("email", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))
                    ' The name is assembled in SQL as nombre, a space, and paterno, each
                    ' left-trimmed.
                    NomUsuario = Trim(ICLSDevuelveDts.DevuelveValor("LTRIM(nombre) + ' ' + LTRIM(paterno) as nombre", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))

                    OdbConnection.CreaConnection(datosPrincipal, OdbConnection.sTipoSistema)

                    Dim resultado As Boolean = CorreoDirecto(idMensaje, servidorSMTP, CorreoUsuario, NomUsuario, datoExtra, datoExtraTitulo)

                    If resultado = True Then
                        Return 1
                    Else
                        Return -2
                    End If
                End If
            Else
                Return -4
            End If
        Catch ex As Exception
            Return -5
        End Try
    End Function
    ''' <summary>
    ''' Builds the message through Outlook. It reads the message row and its template, resolves the
    ''' To, CC and BCC user ids to addresses, and shows the mail item. It sends only when the valida
    ''' value read into msg is 0; otherwise the window stays open for the user. Returns True, or
    ''' shows the error and returns False.
    ''' </summary>
    Private Function CorreoOutlook(idMensaje As String, datoExtra As String, datoExtraTitulo As String) As Boolean
        Dim claves As String = ""
        Dim clavesCC As String = ""
        Dim clavesBC As String = ""
        Dim asunto As String
        Dim cuerpo As String
        ' msg is read before the Try, so a failure here or in its Byte conversion is not caught in
        ' this method; EnvioCorreoElectronico's handler turns it into -5.
        Dim msg As Byte = ICLSDevuelveDts.DevuelveValor("valida", "tblconceptostk", "WHERE ident = 4 AND ctipodoc = 5003", "S").Trim
        'Claves
        Try
            ' The LEFT JOIN keeps the message row even without a matching template; asunto, cuerpo
            ' and firma are then DBNull, and ToString turns them into empty text.
            Dim dtsDatosCorreo As DataTable = ICLSDevuelveDts.DevuelveDTS("TK2.*, MSN.asunto, MSN.cuerpo, MSN.firma", "tbl00002tk TK2 LEFT JOIN tbl00003tk MSN ON TK2.operacion = MSN.operacion AND TK2.subopera = MSN.subopera", "WHERE TK2.ident = " & idMensaje, 0).Tables(0)
            'Obtener emails...
            Dim datosPrincipal As String = FrmPrincipal.PRutaEmpresa
            Dim rutaDirectorioDatos As String

            Dim dtsUsuarios As DataTable
            If OdbConnection.sTipoSistema = "AdminPAQ" Then
                rutaDirectorioDatos = Mid(datosPrincipal, 1, datosPrincipal.LastIndexOf("\"))
            Else
                rutaDirectorioDatos = "CompacWAdmin"
            End If

            ' The connection points at the user data only for the single query on tbl00001tk and
            ' is switched straight back.
            OdbConnection.CreaConnection(rutaDirectorioDatos, OdbConnection.sTipoSistema)

            dtsUsuarios = ICLSDevuelveDts.DevuelveDTS("iduser, email", "tbl00001tk", "", 0).Tables(0)

            OdbConnection.CreaConnection(datosPrincipal, OdbConnection.sTipoSistema)

            ' Each recipient field holds tab-separated user ids; a blank field is skipped and
            ' leaves that Outlook line empty.
            If Trim(dtsDatosCorreo.Rows(0)("para_to")) <> "" Then
                claves = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_to")), dtsUsuarios)
            End If
            If Trim(dtsDatosCorreo.Rows(0)("para_cc")) <> "" Then
                clavesCC = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_cc")), dtsUsuarios)
            End If
            If Trim(dtsDatosCorreo.Rows(0)("para_bcc")) <> "" Then
                clavesBC = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_bcc")), dtsUsuarios)
            End If

            'Siguiente...
            asunto = Trim(dtsDatosCorreo.Rows(0)("asunto").ToString) & " " & datoExtraTitulo
            ' The subject is asunto plus a space and datoExtraTitulo. The body is cuerpo, then
            ' datoExtra and firma, each preceded by three line breaks and added only when not
            ' empty.
            cuerpo = Trim(dtsDatosCorreo.Rows(0)("cuerpo").ToString)
            If datoExtra <> "" Then
                cuerpo = cuerpo & vbCrLf & vbCrLf & vbCrLf & datoExtra
            End If
            If Trim(dtsDatosCorreo.Rows(0)("firma").ToString) <> "" Then
                cuerpo = cuerpo & vbCrLf & vbCrLf & vbCrLf & Trim(dtsDatosCorreo.Rows(0)("firma").ToString)
            End If

            'Ahora si correos...
            Dim aplicacion As Outlook.Application = New Outlook.Application()
            Dim correo As Outlook.MailItem = aplicacion.CreateItem(Outlook.OlItemType.olMailItem)
            correo.To = claves
            correo.CC = clavesCC
            correo.BCC = clavesBC
            correo.Subject = asunto
            correo.Body = cuerpo
            ' Display runs first, so the message window appears whether or not Send follows.
            correo.Display()
            If msg = 0 Then
                correo.Send()
            End If

            Return True
        Catch ex As Exception
            CorreoOutlook = False
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends the message through System.Net.Mail. It builds the subject and plain-text body as
    ''' CorreoOutlook does, splits each resolved recipient list into single addresses, sets the
    ''' sender, optionally loads the user's SMTP credentials, port and SSL flag, and sends. srv_SMTP
    ''' is the host unless a Clavec is stored, in which case the user's Servsmtp replaces it.
    ''' Returns True once sent and False on any exception.
    ''' </summary>
    Private Function CorreoDirecto(idMensaje As String, srv_SMTP As String, remitente As String, reNombre As String, datoExtra As String, datoExtraTitulo As String) As Boolean
        Dim objEmailDeje As System.Net.Mail.SmtpClient
        Dim objMessageDeje As System.Net.Mail.MailMessage
        Dim claves As String = ""
        Dim clavesCC As String = ""
        Dim clavesBC As String = ""
        Dim von As Integer 'Validador
        Dim separador As String

        Try
            'Claves
            Dim dtsDatosCorreo As DataTable = ICLSDevuelveDts.DevuelveDTS("TK2.*, MSN.asunto, MSN.cuerpo, MSN.firma", "tbl00002tk TK2 LEFT JOIN tbl00003tk MSN ON TK2.operacion = MSN.operacion AND TK2.subopera = MSN.subopera", "WHERE TK2.ident = " & idMensaje, 0).Tables(0)
            'Obtener emails...
            Dim datosPrincipal As String = FrmPrincipal.PRutaEmpresa
            Dim rutaDirectorioDatos As String = If(OdbConnection.sTipoSistema = "AdminPAQ", Mid(datosPrincipal, 1, datosPrincipal.LastIndexOf("\")), "CompacWAdmin")
            Dim dtsUsuarios As DataTable

            OdbConnection.CreaConnection(rutaDirectorioDatos, OdbConnection.sTipoSistema)

            dtsUsuarios = ICLSDevuelveDts.DevuelveDTS("iduser, email", "tbl00001tk", "", 0).Tables(0)

            OdbConnection.CreaConnection(datosPrincipal, OdbConnection.sTipoSistema)

            Dim subject As String = Trim(dtsDatosCorreo.Rows(0)("asunto").ToString) & " " & datoExtraTitulo
            Dim bodyHtml As String = Trim(dtsDatosCorreo.Rows(0)("cuerpo").ToString)
            If datoExtra <> "" Then
                bodyHtml = bodyHtml & vbCrLf & vbCrLf & vbCrLf & datoExtra
            End If
            If Trim(dtsDatosCorreo.Rows(0)("firma").ToString) <> "" Then
                bodyHtml = bodyHtml & vbCrLf & vbCrLf & vbCrLf & Trim(dtsDatosCorreo.Rows(0)("firma").ToString)
            End If

            objMessageDeje = New System.Net.Mail.MailMessage()
            objEmailDeje = New System.Net.Mail.SmtpClient(srv_SMTP)

            ' The same valida value picks the separator here and in ObtenerDatos, so the lists
            ' built there split here; ObtenerDatos puts a space after each separator, which Trim
            ' removes.
            von = ICLSDevuelveDts.DevuelveValor("Valida", "tblconceptostk", "WHERE ctipodoc = 5000", "S")

            If von = 0 Then
                separador = ","
            Else
                separador = ";"
            End If

            ' pos marks where the next address starts. Example with separador "," and claves "a,
            ' b": the first comma is at 1, so "a" is added and pos becomes 2. No comma follows, so
            ' the remainder " b" is trimmed and added.
            Dim pos As Integer = 0

            'Para
            If Trim(dtsDatosCorreo.Rows(0)("para_to")) <> "" Then
                claves = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_to")), dtsUsuarios)

                If claves.IndexOf(separador, pos) <> -1 Then

                    While claves.IndexOf(separador, pos) <> -1
                        objMessageDeje.To.Add(claves.Substring(pos, claves.IndexOf(separador, pos) - pos).Trim)
                        pos = claves.IndexOf(separador, pos) + 1
                    End While
                    If claves.Substring(pos).Trim <> "" Then
                        objMessageDeje.To.Add(claves.Substring(pos).Trim)
                    End If
                Else
                    ' A list with no separator is added whole; Add throws on text that is not a
                    ' valid address, which ends the method with False.
                    objMessageDeje.To.Add(claves)
                End If
            End If

            ' pos is reset so each list is scanned from its start.
            pos = 0
            'CC
            If Trim(dtsDatosCorreo.Rows(0)("para_cc")) <> "" Then
                clavesCC = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_cc")), dtsUsuarios)

                If clavesCC.IndexOf(separador, pos) <> -1 Then

                    While clavesCC.IndexOf(separador, pos) <> -1
                        objMessageDeje.CC.Add(clavesCC.Substring(pos, clavesCC.IndexOf(separador, pos) - pos).Trim)
                        pos = clavesCC.IndexOf(separador, pos) + 1
                    End While
                    If clavesCC.Substring(pos).Trim <> "" Then
                        objMessageDeje.CC.Add(clavesCC.Substring(pos).Trim)
                    End If
                Else
                    objMessageDeje.CC.Add(clavesCC)
                End If
            End If

            pos = 0
            'BCC
            If Trim(dtsDatosCorreo.Rows(0)("para_bcc")) <> "" Then
                clavesBC = ObtenerDatos(Trim(dtsDatosCorreo.Rows(0)("para_bcc")), dtsUsuarios)

                If clavesBC.IndexOf(separador, pos) <> -1 Then

                    While clavesBC.IndexOf(separador, pos) <> -1
                        objMessageDeje.Bcc.Add(clavesBC.Substring(pos, clavesBC.IndexOf(separador, pos) - pos).Trim)
                        pos = clavesBC.IndexOf(separador, pos) + 1
                    End While
                    If clavesBC.Substring(pos).Trim <> "" Then
                        objMessageDeje.Bcc.Add(clavesBC.Substring(pos).Trim)
                    End If
                Else
                    objMessageDeje.Bcc.Add(clavesBC)
                End If
            End If

            ' Sender address and display name are the values read from tbl00001tk. Subject and
            ' body use UTF-8, and the body is sent as plain text.
            objMessageDeje.From = New System.Net.Mail.MailAddress(remitente, reNombre, System.Text.Encoding.UTF8)
            objMessageDeje.Subject = subject
            objMessageDeje.SubjectEncoding = System.Text.Encoding.UTF8
            objMessageDeje.Body = bodyHtml
            objMessageDeje.BodyEncoding = System.Text.Encoding.UTF8
            objMessageDeje.Priority = System.Net.Mail.MailPriority.Normal
            objMessageDeje.IsBodyHtml = False

            ' The credential query also needs the user-data connection; Finally restores the
            ' company connection even when a read or conversion fails.
            OdbConnection.CreaConnection(rutaDirectorioDatos, OdbConnection.sTipoSistema)
            Try
                Dim clave As String
                Dim servidorSMTP As String
                Dim Puerto As String
                Dim Seguridad As String

                clave = Trim(ICLSDevuelveDts.DevuelveValor("Clavec", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))

                ' With no Clavec stored, no credentials are set and the client keeps srv_SMTP with
                ' its default port. Puerto and Seguridad are converted implicitly to Integer and
                ' Boolean; text that does not convert throws, and the method returns False.
                If clave <> "" Then
                    servidorSMTP = Trim(ICLSDevuelveDts.DevuelveValor("Servsmtp", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))
                    Puerto = Trim(ICLSDevuelveDts.DevuelveValor("Puerto", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))
                    Seguridad = Trim(ICLSDevuelveDts.DevuelveValor("Seguridad", "tbl00001tk", "WHERE iduser = " & idUsuario, "S"))
                    objEmailDeje.Credentials = New System.Net.NetworkCredential(remitente, clave)
                    objEmailDeje.Port = Puerto
                    objEmailDeje.Host = servidorSMTP
                    objEmailDeje.EnableSsl = Seguridad
                End If
            Finally
                OdbConnection.CreaConnection(datosPrincipal, OdbConnection.sTipoSistema)
            End Try

            ' Send blocks until the server answers; an SMTP error goes to the outer handler and
            ' yields False, which EnvioCorreoElectronico reports as -2.
            objEmailDeje.Send(objMessageDeje)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    'Agrego esta función para reemplazar los correos formales y obtenerlos directamente
    Private Function ObtenerDatos(claves As String, dttUsuarios As DataTable) As String
        ' Resolves tab-separated user ids to email addresses from dttUsuarios, in the order of the
        ' ids. It joins them with ", " or "; " according to the same valida value CorreoDirecto
        ' reads. Ids with no user are skipped, and an id listed twice yields its address twice.
        ' Example: ids 3 and 7 with valida 0 give user 3's address, a comma and a space, then user
        ' 7's address.
        Dim correos As String = ""

        Dim campos As Array = claves.Split(CType(vbTab, Char))
        Dim separador As String
        Dim von As Integer 'Validador

        von = ICLSDevuelveDts.DevuelveValor("Valida", "tblconceptostk", "WHERE ctipodoc = 5000", "S")

        If von = 0 Then
            separador = ", "
        Else
            separador = "; "
        End If

        For i = 0 To campos.Length - 1
            For j = 0 To dttUsuarios.Rows.Count - 1
                Dim iduser As String = dttUsuarios.Rows(j)("iduser").ToString
                ' The comparison is on the iduser text, exact and untrimmed, so an id with spaces
                ' around it within the field finds no user.
                If iduser = campos(i) Then
                    If correos = "" Then
                        correos = Trim(dttUsuarios.Rows(j)("email").ToString())
                    Else
                        correos = correos & separador & Trim(dttUsuarios.Rows(j)("email").ToString())
                    End If
                End If
            Next
        Next
        ' An empty result means no id matched; CorreoOutlook then sets an empty recipient field.
        ObtenerDatos = correos
    End Function
End Class
