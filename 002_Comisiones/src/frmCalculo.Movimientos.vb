' Fills a commission grid for one employee and one date range. A category key picks the tables and
' grid columns to use. Queries are built from the two calendars and the employee code and run
' through _connection, and each returned movement becomes a grid row with its computed commission.
' The rate comes from FindPercentage applied to the running sum of amounts, so a row's rate
' depends on the rows read before it. Totals go to FillGrid and three text boxes, and extra-table
' movements add to the form fields TotalCommission and GrandTotal, which this method never resets.
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

#Region "Métodos privados"
    ''' <summary>
    ''' CampoFilto selects one of three configurations, Grid receives the rows, Reagregar switches
    ''' every query between its two text forms, and the three text boxes receive the formatted
    ''' totals. The method only adds rows and never clears Grid, so the caller decides whether
    ''' earlier rows stay.
    ''' </summary>
    Private Sub CalculateAndFillCommissions(CampoFilto As String, Grid As DataGridView, Reagregar As Boolean, tbCapital As TextBox,
                                  tbIngresos As TextBox, tbGastos As TextBox)

        Dim colComision As String = Nothing
        Dim colMarca As String = Nothing
        Dim colConcepto As String = Nothing
        Dim colImporte As String = Nothing
        Dim dblComision As Double
        Dim strTabla As String = Nothing
        Dim strTablaExtra As String = Nothing
        Dim dblPorcentaje As Double
        Dim dr As DataTableReader
        Dim strSQL As String
        Dim strCampo As String = Nothing
        Dim dblImporte As Double
        Dim dblTotal As Double

        ' Each case sets the source table, the filter field and the four grid column names used
        ' below. The first and third cases use the same filter field entry. Only the first and
        ' third cases set strTablaExtra, and the extra-table block near the end is skipped for the
        ' second case. There is no Case Else, so any other key leaves every name Nothing.
        Select Case CampoFilto
            Case App.StringTable.ReadInternedString(26835)
                strTabla = App.StringTable.ReadInternedString(42508)
                strTablaExtra = App.StringTable.ReadInternedString(42640)
                strCampo = App.StringTable.ReadInternedString(27610)
                colComision = App.StringTable.ReadInternedString(42784)
                colImporte = App.StringTable.ReadInternedString(26363)
                colConcepto = App.StringTable.ReadInternedString(26308)
                colMarca = App.StringTable.ReadInternedString(25400)
            Case App.StringTable.ReadInternedString(27356)
                strTabla = App.StringTable.ReadInternedString(28425)
                strCampo = App.StringTable.ReadInternedString(39523)
                colComision = App.StringTable.ReadInternedString(25379)
                colImporte = App.StringTable.ReadInternedString(25323)
                colConcepto = App.StringTable.ReadInternedString(25227)
                colMarca = App.StringTable.ReadInternedString(25415)
            Case App.StringTable.ReadInternedString(27359)
                strTabla = App.StringTable.ReadInternedString(42805)
                strTablaExtra = App.StringTable.ReadInternedString(28628)
                strCampo = App.StringTable.ReadInternedString(27610)
                colComision = App.StringTable.ReadInternedString(26581)
                colImporte = App.StringTable.ReadInternedString(26558)
                colConcepto = App.StringTable.ReadInternedString(26471)
                colMarca = App.StringTable.ReadInternedString(26608)
        End Select

        ' Both forms build the query from the two calendars' SelectionEnd dates and the employee
        ' code. The non-Reagregar form also inserts strCampo three times.
        If Reagregar Then
            ' Single quotes in the employee code are doubled before it is concatenated into the
            ' SQL text. The same escaping is repeated in every query below.
            strSQL = App.StringTable.ReadInternedString(43089) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                App.StringTable.ReadInternedString(29604) & strTabla &
                App.StringTable.ReadInternedString(29625) & Replace(_employee.codigo, "'", "''") &
                App.StringTable.ReadInternedString(43839)
        Else
            strSQL = App.StringTable.ReadInternedString(39542) & strCampo &
                App.StringTable.ReadInternedString(43981) & strCampo &
                App.StringTable.ReadInternedString(44329) & strCampo &
                App.StringTable.ReadInternedString(41788) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                App.StringTable.ReadInternedString(29604) & strTabla &
                App.StringTable.ReadInternedString(29625) & Replace(_employee.codigo, "'", "''") &
                App.StringTable.ReadInternedString(44567)
        End If

        ' The four accumulators start at zero and are shared by the first three query loops, so
        ' the running amount and the total carry over from one loop into the next.
        dblPorcentaje = 0
        dblComision = 0
        dblImporte = 0
        dblTotal = 0

        ' Only this query has its date separators converted by ConvertDateSeparators before it
        ' runs.
        dr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(strSQL))
        Do While dr.Read
            ' dblImporte is the running sum of amounts and is added to before the lookup, so the
            ' rate uses the amount including the current row. For example, amounts 300 then 500
            ' call FindPercentage with 300 and then with 800. The second row's commission is 500
            ' times the rate for 800, divided by the numeric constant.
            dblImporte += dr.Item(App.StringTable.ReadInternedString(25295))
            dblPorcentaje = FindPercentage(dblImporte, CampoFilto)
            dblComision = dr.Item(App.StringTable.ReadInternedString(25295)) * (dblPorcentaje / App.NumericConstants.GetDouble(14180))
            dblTotal += dblComision

            'Add a new row to Grid
            Grid.Rows.Add()

            ' Each row is added at the end, so Rows.Count - 1 addresses the row just created. The
            ' first two columns are addressed by position and the rest by the names chosen in the
            ' Select Case.
            Grid.Rows(Grid.Rows.Count - 1).Cells(0).Value = dr.Item(App.StringTable.ReadInternedString(25113))
            ' The date field is converted with CDate and shown in the current culture's short date
            ' format.
            Grid.Rows(Grid.Rows.Count - 1).Cells(1).Value = CDate(dr.Item(App.StringTable.ReadInternedString(25160))).ToShortDateString
            Grid.Rows(Grid.Rows.Count - 1).Cells(colConcepto).Value = dr.Item(App.StringTable.ReadInternedString(25197))
            Grid.Rows(Grid.Rows.Count - 1).Cells(colImporte).Value = dr.Item(App.StringTable.ReadInternedString(25295))
            Grid.Rows(Grid.Rows.Count - 1).Cells(colComision).Value = dblComision
            ' The flag cell gets a Boolean that is True when the numeric constant is nonzero.
            Grid.Rows(Grid.Rows.Count - 1).Cells(colMarca).Value = App.NumericConstants.GetInt32(14220) <> 0
        Loop

        ' The two additional queries run only for the first category and only when Reagregar is
        ' set. Their rows continue the running amount and the total from the first loop.
        If CampoFilto = App.StringTable.ReadInternedString(26835) And Reagregar Then
            If Reagregar Then
                strSQL = App.StringTable.ReadInternedString(44642) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(32132) & Replace(_employee.codigo, "'", "''")
            Else
                strSQL = App.StringTable.ReadInternedString(44642) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(32132) & Replace(_employee.codigo, "'", "''")
            End If

            ' This query is passed to the connection without ConvertDateSeparators.
            dr = _connection.ConsultaBD_DataTableReader(strSQL)
            Do While dr.Read
                dblImporte += dr.Item(App.StringTable.ReadInternedString(25295))
                dblPorcentaje = FindPercentage(dblImporte, CampoFilto)
                dblComision = dr.Item(App.StringTable.ReadInternedString(25295)) * (dblPorcentaje / App.NumericConstants.GetDouble(14288))
                dblTotal += dblComision

                'Add a new row to Grid
                Grid.Rows.Add()

                Grid.Rows(Grid.Rows.Count - 1).Cells(0).Value = dr.Item(App.StringTable.ReadInternedString(25113))
                Grid.Rows(Grid.Rows.Count - 1).Cells(1).Value = CDate(dr.Item(App.StringTable.ReadInternedString(25160))).ToShortDateString
                Grid.Rows(Grid.Rows.Count - 1).Cells(colConcepto).Value = dr.Item(App.StringTable.ReadInternedString(25197))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colImporte).Value = dr.Item(App.StringTable.ReadInternedString(25295))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colComision).Value = dblComision
                Grid.Rows(Grid.Rows.Count - 1).Cells(colMarca).Value = App.NumericConstants.GetInt32(14328) <> 0
            Loop
            dr.Close()

            If Reagregar Then
                ' The third query uses a different text entry before the employee code and appends
                ' a closing entry that differs between the two forms.
                strSQL = App.StringTable.ReadInternedString(45656) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(33780) & Replace(_employee.codigo, "'", "''") &
                    App.StringTable.ReadInternedString(46914)
            Else
                strSQL = App.StringTable.ReadInternedString(47366) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(33780) & Replace(_employee.codigo, "'", "''") &
                    App.StringTable.ReadInternedString(48626)
            End If

            dr = _connection.ConsultaBD_DataTableReader(strSQL)
            Do While dr.Read
                dblImporte += dr.Item(App.StringTable.ReadInternedString(25295))
                dblPorcentaje = FindPercentage(dblImporte, CampoFilto)
                dblComision = dr.Item(App.StringTable.ReadInternedString(25295)) * (dblPorcentaje / App.NumericConstants.GetDouble(14396))
                dblTotal += dblComision

                'Add a new row to Grid
                Grid.Rows.Add()

                Grid.Rows(Grid.Rows.Count - 1).Cells(0).Value = dr.Item(App.StringTable.ReadInternedString(25113))
                Grid.Rows(Grid.Rows.Count - 1).Cells(1).Value = CDate(dr.Item(App.StringTable.ReadInternedString(25160))).ToShortDateString
                Grid.Rows(Grid.Rows.Count - 1).Cells(colConcepto).Value = dr.Item(App.StringTable.ReadInternedString(25197))
                ' Only this loop fills an extra column, read by a fixed name. A DBNull value in
                ' that column is replaced by a string-table entry.
                Grid.Rows(Grid.Rows.Count - 1).Cells(App.StringTable.ReadInternedString(49076)).Value = IIf(IsDBNull(dr.Item(App.StringTable.ReadInternedString(49076))), App.StringTable.ReadInternedString(22545), dr.Item(App.StringTable.ReadInternedString(49076)))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colImporte).Value = dr.Item(App.StringTable.ReadInternedString(25295))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colComision).Value = dblComision
                Grid.Rows(Grid.Rows.Count - 1).Cells(colMarca).Value = App.NumericConstants.GetInt32(14440) <> 0
            Loop
            dr.Close()
        End If

        ' FillGrid receives the commission total and the running amount accumulated over every
        ' loop so far.
        FillGrid(CampoFilto, Grid, Reagregar, dblTotal, dblImporte)

        ' tbGastos shows the commission total before any extra-table movements are added.
        ' tbIngresos shows the running amount before it is reset below. Both use _decimalPlaces
        ' and TriState options taken from numeric constants.
        tbGastos.Text = FormatNumber(dblTotal, _decimalPlaces, CType(App.NumericConstants.GetInt32(14444), TriState), CType(App.NumericConstants.GetInt32(14448), TriState), CType(App.NumericConstants.GetInt32(14452), TriState))
        tbIngresos.Text = FormatNumber(dblImporte, _decimalPlaces, CType(App.NumericConstants.GetInt32(14456), TriState), CType(App.NumericConstants.GetInt32(14460), TriState), CType(App.NumericConstants.GetInt32(14464), TriState))

        ' The extra-table block runs for every key except the second category's, which has no
        ' strTablaExtra.
        If CampoFilto <> App.StringTable.ReadInternedString(27356) Then
            If Reagregar Then
                strSQL = App.StringTable.ReadInternedString(49097) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29604) & strTablaExtra &
                    App.StringTable.ReadInternedString(35595) & Replace(_employee.codigo, "'", "''")
            Else
                strSQL = App.StringTable.ReadInternedString(49987) & Format(EndCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) &
                    App.StringTable.ReadInternedString(29604) & strTablaExtra &
                    App.StringTable.ReadInternedString(35595) & Replace(_employee.codigo, "'", "''")
            End If

            ' The running amount restarts at zero, so the extra table's rates are tiered
            ' independently of the main movements. tbIngresos has already been written and does
            ' not reflect these rows.
            dblImporte = 0
            dr = _connection.ConsultaBD_DataTableReader(strSQL)
            Do While dr.Read
                dblImporte += dr.Item(App.StringTable.ReadInternedString(25295))
                ' TotalCommission accumulates the raw amounts, while GrandTotal below accumulates
                ' the computed commissions. Both are fields outside this method and keep growing
                ' across calls.
                TotalCommission += dr.Item(App.StringTable.ReadInternedString(25295))
                ' The rate is looked up under a fixed category key instead of CampoFilto.
                dblPorcentaje = FindPercentage(dblImporte, App.StringTable.ReadInternedString(26416))
                dblComision = dr.Item(App.StringTable.ReadInternedString(25295)) * (dblPorcentaje / App.NumericConstants.GetDouble(14556))
                dblTotal += dblComision
                GrandTotal += dblComision

                'Add a new row to Grid
                Grid.Rows.Add()

                Grid.Rows(Grid.Rows.Count - 1).Cells(0).Value = dr.Item(App.StringTable.ReadInternedString(25113))
                Grid.Rows(Grid.Rows.Count - 1).Cells(1).Value = CDate(dr.Item(App.StringTable.ReadInternedString(25160))).ToShortDateString
                Grid.Rows(Grid.Rows.Count - 1).Cells(colConcepto).Value = dr.Item(App.StringTable.ReadInternedString(25197))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colImporte).Value = dr.Item(App.StringTable.ReadInternedString(25295))
                Grid.Rows(Grid.Rows.Count - 1).Cells(colComision).Value = dblComision
                Grid.Rows(Grid.Rows.Count - 1).Cells(colMarca).Value = App.NumericConstants.GetInt32(14596) <> 0
                'Marcar de color estos movimientos
                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = App.AppState.ColoringHelper.ObtenerColor_Foco
            Loop

            ' This FillGrid overload takes the extra table's name. The sort then runs after every
            ' row is in place, with RowComparer's order taken from a numeric constant cast to
            ' SortOrder.
            FillGrid(Grid, Reagregar, strTablaExtra)
            Grid.Sort(New frmCalculo.RowComparer(CType(App.NumericConstants.GetInt32(14604), SortOrder)))
        End If

        ' tbCapital shows dblTotal, which includes the extra-table commissions when that block
        ' ran. For the second category it equals the value shown in tbGastos.
        tbCapital.Text = FormatNumber(dblTotal, _decimalPlaces, CType(App.NumericConstants.GetInt32(14608), TriState), CType(App.NumericConstants.GetInt32(14612), TriState), CType(App.NumericConstants.GetInt32(14616), TriState))

    End Sub
#End Region

End Class
