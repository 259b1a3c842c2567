' Computes sales commissions for the period chosen in the start and end calendars, where each
' amount earns the percentage that FindPercentage returns for the running sales total reached
' after adding it. Rows are read in settlement-date order, so the tier reached depends on
' chronological order. CalculateAccumulatedCommission shows period totals in two text boxes.
' FillGrid lists one employee's rows in a grid and adds to totals held by the caller.
Imports Utilidades
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

#Region "Calculo Acumulado"
    Private Sub CalculateAccumulatedCommission()
        'Suma las ventas del periodo y calcula la comision de cada importe segun el porcentaje alcanzado

        Dim acumulado As Double
        Dim mensual As Double
        Dim dr As DataTableReader
        Dim _sql As String
        Dim es_pr As Double
        Dim es_a As Double

        ' Only non-partial sales (parcial = 0) are counted, with the settlement date between both
        ' calendars' SelectionEnd, inclusive.
        _sql = "SELECT vv.descuento AS Importe FROM ventas vv WHERE vv.parcial = 0 AND vv.fecha_liquidacion <= '" & Format(EndCalendar.SelectionEnd, _dateFormat) & "' AND vv.fecha_liquidacion >= '" & Format(StartCalendar.SelectionEnd, _dateFormat) & "' ORDER BY vv.fecha_liquidacion"

        'Importes
        es_pr = 0
        mensual = 0
        acumulado = 0
        es_a = 0

        dr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(_sql))

        ' Example: if es_pr is 1000 and the row is 500, the total becomes 1500; if FindPercentage
        ' gives 2 for 1500, the row earns 500 * 0.02 = 10.
        While (dr.Read)
            es_pr = es_pr + dr.Item("Importe")
            mensual = FindPercentage(es_pr, "PV")
            acumulado = dr.Item("Importe") * (mensual / 100) 'Importe * (Porcentaje/100)
            es_a = es_a + acumulado
        End While

        ' Parts line amounts from ventas_refacciones continue the same running totals, so their
        ' tier starts where the sales rows ended.
        _sql = "SELECT va.descuento AS Importe FROM ventas vv INNER JOIN ventas_refacciones va ON va.folio = vv.folio WHERE vv.parcial = 0 AND vv.fecha_liquidacion <= '" & Format(EndCalendar.SelectionEnd, _dateFormat) & "' AND vv.fecha_liquidacion >= '" & Format(StartCalendar.SelectionEnd, _dateFormat) & "' ORDER BY vv.fecha_liquidacion"

        dr = _connection.ConsultaBD_DataTableReader(_sql)

        While (dr.Read)
            es_pr = es_pr + dr.Item("Importe")
            mensual = FindPercentage(es_pr, "PV")
            acumulado = dr.Item("Importe") * (mensual / 100) 'Importe * (Porcentaje/100)
            es_a = es_a + acumulado
        End While

        ' es_pr holds the summed amounts and es_a the summed commissions.
        SalesAmountBox.Text = FormatNumber(es_pr, _decimalPlaces, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        CommissionTextBox.Text = FormatNumber(es_a, _decimalPlaces, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
    End Sub

    ''' <summary>
    ''' es_pr and es_a are ByRef, so repeated calls keep adding to the caller's totals and the tier
    ''' lookup continues from them.
    ''' </summary>
    Private Sub FillGrid(ByVal irPR As String, ByVal dg As DataGridView, ByVal esVenta As Boolean, ByRef es_pr As Double, ByRef es_a As Double)
        Dim num_mes_sum_c3 As String
        Dim columnaMarca As String
        Dim num_mes_sum_c1 As String
        Dim num_mes_sum_c2 As String
        Dim acumulado As Double
        Dim campoEmpleado As String
        Dim y As Double

        Dim dr As DataTableReader
        Dim _sql As String
        Dim tabla As String

        ' irPR picks the employee field, the detail table and the grid columns to fill; it is also
        ' the key passed to FindPercentage.
        Select Case irPR
            Case "PR"
                campoEmpleado = "vv.codigo_asesor"
                tabla = "ventas_servicios"
                num_mes_sum_c3 = "5"
                num_mes_sum_c2 = "4"
                num_mes_sum_c1 = "3"
                columnaMarca = "6"
            Case "PRR"
                campoEmpleado = "vv.codigo_vendedor"
                tabla = "ventas_refacciones"
                num_mes_sum_c3 = "8"
                num_mes_sum_c2 = "7"
                num_mes_sum_c1 = "2"
                columnaMarca = "9"
            Case "PRS"
                campoEmpleado = "vv.codigo_tecnico"
                tabla = "ventas_servicios"
                num_mes_sum_c3 = "12"
                num_mes_sum_c2 = "11"
                num_mes_sum_c1 = "10"
                columnaMarca = "13"
        End Select

        ' When esVenta is True, amounts come from the ventas header; otherwise from the chosen
        ' detail table joined on folio.
        If esVenta Then
            _sql = "SELECT vv.folio AS Folio, vv.fecha_liquidacion AS Fecha, vv.cantidad AS Cantidad, vv.descuento AS Importe FROM ventas vv WHERE vv.parcial = 0 AND vv.fecha_liquidacion <= '" & Format(EndCalendar.SelectionEnd, _dateFormat) & "' AND vv.fecha_liquidacion >= '" & Format(StartCalendar.SelectionEnd, _dateFormat) & "' AND " & campoEmpleado & " = '" & Replace(_employee.codigo, "'", "''") & "' ORDER BY vv.fecha_liquidacion"
        Else
            _sql = "SELECT vv.folio AS Folio, vv.fecha_liquidacion AS Fecha, " & tabla & ".cantidad AS Cantidad, " & tabla & ".descuento AS Importe FROM ventas vv INNER JOIN " & tabla & " USING (folio) WHERE vv.parcial = 0 AND vv.fecha_liquidacion <= '" & Format(EndCalendar.SelectionEnd, _dateFormat) & "' AND vv.fecha_liquidacion >= '" & Format(StartCalendar.SelectionEnd, _dateFormat) & "' AND " & campoEmpleado & " = '" & Replace(_employee.codigo, "'", "''") & "' ORDER BY vv.fecha_liquidacion"
        End If

        y = 0
        acumulado = 0

        dr = _connection.ConsultaBD_DataTableReader(_sql)

        ' Here es_a sums the amounts and es_pr the commissions, the opposite of
        ' CalculateAccumulatedCommission.
        While (dr.Read)
            es_a = es_a + dr.Item("Importe")
            y = FindPercentage(es_a, irPR)
            acumulado = dr.Item("Importe") * (y / 100)
            es_pr = es_pr + acumulado

            dg.Rows.Add()
            dg.Rows(dg.Rows.Count - 1).Cells(0).Value = dr.Item("Folio")
            dg.Rows(dg.Rows.Count - 1).Cells(1).Value = CType(dr.Item("Fecha"), Date).ToShortDateString
            ' These cell keys are strings, so the lookup is by column name, not by position.
            dg.Rows(dg.Rows.Count - 1).Cells(num_mes_sum_c1).Value = dr.Item("Cantidad")
            dg.Rows(dg.Rows.Count - 1).Cells(num_mes_sum_c2).Value = dr.Item("Importe")
            dg.Rows(dg.Rows.Count - 1).Cells(num_mes_sum_c3).Value = acumulado
            ' Each row added here is marked True in the column chosen by irPR.
            dg.Rows(dg.Rows.Count - 1).Cells(columnaMarca).Value = True
        End While
    End Sub

#End Region

End Class
