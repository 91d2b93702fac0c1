' Recalculates the monthly unit cost stored in tblcostoclasif for each product row of one
' classification value. The new cost is a weighted average: opening stock valued at the previous
' period's cost, plus the month's incoming units. Level 4 rows take their incoming units from
' document type 19 movements. Every other level is treated as a package, whose incoming units are
' production orders costed from their components. Stock and movements come from the AdminPAQ
' tables or the adm tables, depending on OdbConnection.sTipoSistema, and each row ends with
' exactly one UPDATE.
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.Reporting.WinForms
Imports System.Linq

Partial Public Class FrmCos12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' iMes selects the cost column read as the prior cost, while the field iNumMes fixes the
    ''' month's date range and the column written. The row filter uses the field iAnio, but the
    ''' UPDATEs and exercise lookups use nudAnio. sValor is only used to match Ordenpro for the
    ''' additional cost.
    ''' </summary>
    Private Sub calculo(ByVal iMes As Integer, ByVal iValCalsif As Integer, ByVal iNivel As Integer, ByVal sValor As String)

        Try
            Dim dtmInicio As Date

            ' The string is laid out day/month/year, so it gives the first day of month iNumMes.
            dtmInicio = "01/" & CStr(iNumMes) & "/" & nudAnio.Value
            ' DaysInMonth gives the last day, e.g. month 2 of 2024 yields 29/2/2024, so the range
            ' covers the whole month.
            Dim strFechaFin As Date = Date.DaysInMonth(Convert.ToInt32(nudAnio.Value), iNumMes) & "/" & iNumMes & "/" & nudAnio.Value

            Dim dtsaqui As DataTable
            ' Column 0 is the prior-period cost and column 1 the product id; later steps read both
            ' by index.
            dtsaqui = iCLSdevuelveDts.DevuelveDTS("costoper" & iMes & ", idproducto", "tblcostoclasif",
                                                  "where idvalorcla=" & iValCalsif & " and anioperiod=" & iAnio, 0).Tables(0)

            For A As Integer = 0 To dtsaqui.Rows.Count - 1

                Dim dblVar As Double
                ' Only level 4 takes the product branch; any other level falls to the package
                ' branch.
                If iNivel = 4 Then 'Productos

                    Dim dblCostoAux As Double = 0
                    Dim dblUnidAux As Double = 0
                    Dim dtsSalidas As DataTable

                    If OdbConnection.sTipoSistema = "AdminPAQ" Then

                        Dim iIdEjerc As Integer = iCLSdevuelveDts.DevuelveValor("CIDEJERCICIO", "mgw10031", "where CEJERCICIO=" & nudAnio.Value, "I")
                        Dim sCEntrada As String
                        Dim sCSalidas As String
                        ' The AdminPAQ period columns are zero-padded to two digits and offset by
                        ' one: iNumMes 8 gives centrada09, iNumMes 9 gives centrada10.
                        If iNumMes + 1 < 10 Then
                            sCEntrada = "centrada0" & iNumMes + 1
                            sCSalidas = "csalidas0" & iNumMes + 1
                        Else
                            sCEntrada = "centrada" & iNumMes + 1
                            sCSalidas = "csalidas" & iNumMes + 1
                        End If
                        ' With the inventory option the opening stock is read from accumulated
                        ' period columns. Otherwise it is rebuilt by summing movements dated
                        ' before the first day, adding units when the affect flag is 1,
                        ' subtracting when it is 2 and ignoring the rest.
                        If rdbInventario.Checked = True Then
                            dblVar = iCLSdevuelveDts.DevuelveValor("sum(" & sCEntrada & " - " & sCSalidas & ")", "mgw10030", "where cidprodu01=" & dtsaqui.Rows(A).Item("idproducto") &
                                                                   " And cIdEjerc01=" & iIdEjerc & " And cTipoExistencia = 1", "I")
                        Else
                            dblVar = iCLSdevuelveDts.DevuelveValor("sum(IIF(CAFECTAE01=1,CUNIDADES,IIF(CAFECTAE01=2,CUNIDADES*-1,0)))", "mgw10010", "where cidprodu01=" & dtsaqui.Rows(A).Item("idproducto") & " and CFECHA < {^" & dtmInicio.ToString("yyyy-MM-dd") & "}", "I")
                        End If
                        ' Document type 19 movements inside the month, both ends inclusive, supply
                        ' units and price for the average.
                        dtsSalidas = iCLSdevuelveDts.DevuelveDTS("CUNIDADES,cprecioc01", "mgw10010",
                            "where CIDDOCUM02=19 And cIdProdu01=" & dtsaqui.Rows(A).Item("idproducto") & " And (cFecha >= {^" & dtmInicio.ToString("yyyy-MM-dd") & "} and cFecha <= {^" & strFechaFin.ToString("yyyy-MM-dd") & "})", 0).Tables(0)

                    Else

                        Dim iIdEjerc As Integer = iCLSdevuelveDts.DevuelveValor("CIDEJERCICIO", "admEjercicios", "where CEJERCICIO=" & nudAnio.Value, "I")
                        If rdbInventario.Checked = True Then
                            ' These tables are indexed by iMes directly rather than by iNumMes
                            ' plus one.
                            dblVar = iCLSdevuelveDts.DevuelveValor("sum (cEntradasPeriodo" & iMes & " - cSalidasPeriodo" & iMes & ")", "admExistenciaCosto",
                             "where cIdProducto=" & dtsaqui.Rows(A).Item(1) & " And cIdEjercicio=" & iIdEjerc & " And cTipoExistencia = 1", "I")
                        Else
                            dblVar = iCLSdevuelveDts.DevuelveValor("sum( case when cAfectaExistencia=1 then cUnidades when cAfectaExistencia=2 then 0-cUnidades else 0 end )", "admMovimientos", "where cIdProducto=" & dtsaqui.Rows(A).Item(1) & " And (cAfectadoInventario = 1) and cfecha<'" & dtmInicio.ToString("yyyyMMdd") & "'", "I")
                        End If
                        dtsSalidas = iCLSdevuelveDts.DevuelveDTS("CUNIDADES,CPRECIOCAPTURADO", "admMovimientos",
                            "where CIDDOCUMENTODE=19 And cIdProducto=" & dtsaqui.Rows(A).Item(1) & " And (cFecha between '" & dtmInicio.ToString("yyyyMMdd") & "' and '" & strFechaFin.ToString("yyyyMMdd") & "')", 0).Tables(0)

                    End If

                    ' A negative opening stock is taken as its absolute value, so it still weighs
                    ' in the average.
                    If dblVar < 0 Then
                        dblVar = dblVar * -1
                    End If
                    dblUnidAux += dblVar
                    ' The opening stock is valued at the prior-period cost from column 0.
                    dblCostoAux = dblVar * dtsaqui.Rows(A).Item(0)

                    For B As Integer = 0 To dtsSalidas.Rows.Count - 1

                        dblUnidAux += dtsSalidas.Rows(B).Item(0)
                        dblCostoAux += dtsSalidas.Rows(B).Item(0) * dtsSalidas.Rows(B).Item(1)

                    Next

                    ' Example: 10 opening units at 5.00 is 50; a type 19 movement of 20 units at
                    ' 8.00 adds 160; 210 / 30 units writes 7.00.
                    If dblUnidAux > 0 Then
                        Dim dblPromed As Double = dblCostoAux / dblUnidAux
                        iClsManttoTablas.operacion("UPDATE tblcostoclasif set costoper" & iNumMes & "=" & Math.Round(dblPromed, OdbConnection.iDecimalesUnidades) & " where idproducto=" & dtsaqui.Rows(A).Item(1) & " and anioperiod=" & nudAnio.Value)
                    Else
                        ' With no units at all, the prior cost is carried forward unchanged into
                        ' this month's column.
                        iClsManttoTablas.operacion("UPDATE tblcostoclasif set costoper" & iNumMes & "=" & Math.Round(dtsaqui.Rows(A).Item(0), OdbConnection.iDecimalesUnidades) & " where idproducto=" & dtsaqui.Rows(A).Item(1) & " and anioperiod=" & nudAnio.Value)
                    End If

                Else 'Paquetes

                    Dim dblUnidades As Double = 0
                    Dim dblTotal As Double = 0

                    Dim dtsCosto As DataTable
                    ' Finds the components (EP2) of the package (EP1, top level with padre '0')
                    ' consumed by OP production orders in the month. It returns each component's
                    ' cost for this month and its total salida_act, grouped per component.
                    dtsCosto = iCLSdevuelveDts.DevuelveDTS("(costoper" & iNumMes & "),sum(salida_act),EP2.idprodu01",
                                                           "estruc_producto EP1,estruc_producto EP2 inner join planea_produccion PP on EP2.idprodu01=PP.idprodu01 inner join transacciodocto TD on (PP.orden=TD.folio and TD.concep=PP.tipodoc and TD.serie=PP.SERIEDOC) inner join tblcostoclasif CC on PP.idprodu01=CC.idproducto",
                                                           "where EP2.padre=EP1.codigo and PP.padre=EP1.codigo and EP1.idprodu01=" & dtsaqui.Rows(A).Item(1) & " and EP1.padre='0' and concep='OP' and convert(date,fecha,103)  between '" & dtmInicio.ToString("yyyy-MM-dd") & "' and '" & strFechaFin.ToString("yyyy-MM-dd") & "' group by costoper" & iNumMes & ",EP2.idprodu01", 0).Tables(0)
                    Dim dblCostDef As Double = 0
                    For B As Integer = 0 To dtsCosto.Rows.Count - 1
                        ' Both factors use banker's rounding, so with two decimals 2.125 becomes
                        ' 2.12 before multiplying.
                        Dim dblCostIns As Double = Math.Round(dtsCosto.Rows(B).Item(0), OdbConnection.iDecimalesUnidades, MidpointRounding.ToEven)
                        Dim dblSalid As Double = Math.Round(dtsCosto.Rows(B).Item(1), OdbConnection.iDecimalesUnidades, MidpointRounding.ToEven)
                        dblCostDef += dblCostIns * dblSalid
                    Next

                    Dim dblPromedIns As Double = dblCostDef

                    ' dblPaq is the total quantity of the package produced by OP orders in the
                    ' month.
                    Dim dblPaq As Double = iCLSdevuelveDts.DevuelveValor("sum(ent_prod),idprodu01",
                                                                         "transacciodocto TD inner join planea_produccion PP on (TD.folio=PP.orden and TD.concep=PP.tipodoc and TD.serie=PP.SERIEDOC)",
                                                                               "where idprodu01=" & dtsaqui.Rows(A).Item(1) & " and padre='0' and  concep='OP' and convert(date,fecha,103)  between '" & dtmInicio.ToString("yyyy-MM-dd") & "' and '" & strFechaFin.ToString("yyyy-MM-dd") & "' group by idprodu01", "I")
                    ' If nothing was produced, the component cost is discarded so it cannot
                    ' inflate the average.
                    If dblPaq > 0 Then
                    Else
                        dblPromedIns = 0
                    End If

                    Dim dblSalids As Double = 0
                    Dim dblCostoSal As Double = 0

                    If OdbConnection.sTipoSistema = "AdminPAQ" Then

                        Dim iIdEjerc As Integer = iCLSdevuelveDts.DevuelveValor("CIDEJERCICIO", "mgw10031", "where CEJERCICIO=" & nudAnio.Value, "I")
                        Dim sCEntrada As String
                        Dim sCSalidas As String
                        If iNumMes + 1 < 10 Then
                            sCEntrada = "centrada0" & iNumMes + 1
                            sCSalidas = "csalidas0" & iNumMes + 1
                        Else
                            sCEntrada = "centrada" & iNumMes + 1
                            sCSalidas = "csalidas" & iNumMes + 1
                        End If
                        If rdbInventario.Checked = True Then
                            dblSalids = iCLSdevuelveDts.DevuelveValor("sum(" & sCEntrada & " - " & sCSalidas & ")", "mgw10030", "where cidprodu01=" & dtsaqui.Rows(A).Item(1) &
                                                                      " And cIdEjerc01=" & iIdEjerc & " And cTipoExistencia = 1", "I")
                        Else
                            dblSalids = iCLSdevuelveDts.DevuelveValor("sum(IIF(CAFECTAE01=1,CUNIDADES,IIF(CAFECTAE01=2,CUNIDADES*-1,0)))", "mgw10010",
                                                                                                 "where cidprodu01=" & dtsaqui.Rows(A).Item(1) & " and CFECHA < {^" & dtmInicio.ToString("yyyy-MM-dd") & "}", "I")
                        End If
                    Else

                        Dim iIdEjerc As Integer = iCLSdevuelveDts.DevuelveValor("CIDEJERCICIO", "admEjercicios", "where CEJERCICIO=" & nudAnio.Value, "I")
                        If rdbInventario.Checked = True Then
                            dblSalids = iCLSdevuelveDts.DevuelveValor("sum (cEntradasPeriodo" & iMes & " - cSalidasPeriodo" & iMes & ")", "admExistenciaCosto",
                             "where cIdProducto=" & dtsaqui.Rows(A).Item(1) & " And cIdEjercicio=" & iIdEjerc & " And cTipoExistencia = 1", "I")
                        Else
                            dblSalids = iCLSdevuelveDts.DevuelveValor("sum( case when cAfectaExistencia=1 then cUnidades when cAfectaExistencia=2 then 0-cUnidades else 0 end )", "admMovimientos", "where cIdProducto=" & dtsaqui.Rows(A).Item(1) & " And (cAfectadoInventario = 1) and cfecha<'" & dtmInicio.ToString("yyyyMMdd") & "'", "I")
                        End If

                    End If

                    ' Per-unit production cost, then the distributed additional cost per unit is
                    ' added. Example: components 300 over 10 produced is 30.00, plus 2.00
                    ' additional gives 32.00, and 320 total.
                    Dim dblCostProm As Double = If(dblPaq > 0, Math.Round(dblPromedIns / dblPaq, OdbConnection.iDecimalesUnidades, MidpointRounding.ToEven), 0)
                    ' Single quotes in sValor are doubled so the value stays inside the SQL
                    ' literal.
                    Dim dblAdic As Double = iCLSdevuelveDts.DevuelveValor("sum(costonue)", "tblDistribucion", "where idprodu01=" & dtsaqui.Rows(A).Item(1) & " and fecha='" & strFechaFin.ToString("yyyy-MM-dd") & "' and Ordenpro='" & Replace(sValor, "'", "''") & "'", "I")

                    dblCostProm = dblCostProm + dblAdic
                    ' When dblPaq is 0 this product is 0, so the additional cost alone never adds
                    ' value.
                    dblPromedIns = dblCostProm * dblPaq
                    If dblSalids < 0 Then
                        dblSalids = dblSalids * -1
                    End If
                    ' The opening stock is valued at the prior-period cost of the package itself.
                    dblCostoSal = iCLSdevuelveDts.DevuelveValor("costoper" & iMes, "tblcostoclasif", "where idproducto=" & dtsaqui.Rows(A).Item(1) & " and anioperiod=" & nudAnio.Value, "I")
                    dblCostoSal = dblCostoSal * dblSalids
                    dblTotal = dblPaq + dblSalids
                    dblPromedIns = dblPromedIns + dblCostoSal

                    ' Continuing the example, 5 opening units at 28.00 add 140, so 460 / 15 units
                    ' gives 30.67 with two decimals.
                    If dblTotal > 0 Then
                        dblTotal = dblPromedIns / dblTotal
                    End If

                    ' A zero or negative average, including when there was neither production nor
                    ' opening stock, falls back to the prior cost.
                    If dblTotal > 0 Then
                        iClsManttoTablas.operacion("UPDATE tblcostoclasif set costoper" & iNumMes & "=" & Math.Round(dblTotal, OdbConnection.iDecimalesUnidades) & " where idproducto=" & dtsaqui.Rows(A).Item(1) & " and anioperiod=" & nudAnio.Value)
                    Else
                        iClsManttoTablas.operacion("UPDATE tblcostoclasif set costoper" & iNumMes & "=" & Math.Round(dtsaqui.Rows(A).Item(0), OdbConnection.iDecimalesUnidades) & " where idproducto=" & dtsaqui.Rows(A).Item(1) & " and anioperiod=" & nudAnio.Value)
                    End If

                    ' The Double result is rounded when assigned to Integer. Progress is only
                    ' reported from the package branch and only once it passes 10 percent.
                    ' Rows.Count is at least 1 inside the loop, so there is no division by zero.
                    Dim pct As Integer = ((A + 1) * 100) / dtsaqui.Rows.Count
                    If pct > 10 Then
                        bgwProgress.ReportProgress(pct, "Detalle")
                    End If

                End If
            Next
        Catch ex As Exception
            ' Any exception ends the loop for the remaining rows, while UPDATEs already issued for
            ' earlier rows stay applied.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
