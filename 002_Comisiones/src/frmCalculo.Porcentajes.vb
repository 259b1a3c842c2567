' Computes a commission from a grid whose rows are time frames and whose column headers are "low -
' high" ranges, where "Meta" marks an open top. CalculateCommission sums profit between the two
' calendar dates and shows it. It then gets the percentage from the "Trimestre" row through
' FindPercentage and shows profit times that percentage. CalculateTotals then adds the commission
' boxes and salary. FillRowsInRange reuses the same name-to-row mapping and header parsing to
' place a goal value in the column whose range holds an accumulated profit.
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Functions"
    Private Function FindPercentage(ByVal RowToSearch As Double, ByVal ColumnName As String) As Double
        'Declare Variables
        Dim Result As Double = 0
        Dim TimeFrame As String = ""

        ' Plural column names map to the singular row headers; any other name leaves TimeFrame
        ' empty, so normally no row matches and 0 is returned.
        Select Case ColumnName
            Case "Semana"
                TimeFrame = "Semana"
            Case "Quincenas"
                TimeFrame = "Quincena"
            Case "Meses"
                TimeFrame = "Mes"
            Case "Bimestre"
                TimeFrame = "Bimestre"
            Case "Trimestres"
                TimeFrame = "Trimestre"
        End Select

        'Bucle para parar en la fila correcta
        Dim RowFound As Boolean = False
        Dim RowNumber As Integer = 0
        ' Stops at the first row whose header equals TimeFrame, leaving RowNumber on that row.
        While RowFound = False And RowNumber < GridCommissions.RowCount
            If GridCommissions.Rows(RowNumber).HeaderCell.Value = TimeFrame Then
                RowFound = True
            Else
                RowNumber += 1
            End If
        End While

        If RowFound = True Then
            For Each Columna As DataGridViewColumn In GridCommissions.Columns
                Dim lowerBound As Long = CLng(Columna.HeaderText.Split(CChar("-"))(0))
                ' A "Meta" upper bound becomes 12231, and the test below accepts any value against
                ' that bound. For example, header "5001 - Meta" matches a profit of 80000.
                Dim upperBound As Long = CLng(IIf(Columna.HeaderText.Split(CChar("-"))(1).Trim = "Meta", 12231, Columna.HeaderText.Split(CChar("-"))(1).Trim))
                ' Columns are tested left to right and the first matching range wins, so with
                ' overlapping ranges the earlier column is used.
                If lowerBound <= RowToSearch And (upperBound >= RowToSearch Or upperBound = 12231) Then
                    Dim cellText As String = GridCommissions.Rows(RowNumber).Cells(Columna.Index).Value.ToString
                    ' Only the text before the first dash counts as the percentage: a cell of "3 -
                    ' 500" gives 3.
                    Result = cellText.Split(CChar("-"))(0)
                    Exit For
                End If
            Next
        End If

        ' Stays 0 when no row or column matched, which makes the commission 0.
        Return Result
    End Function

    Private Sub CalculateCommission()
        Dim SQL As String
        Dim Reader As DataTableReader

        'Consulta Ganancias
        SQL = "Select Sum(Ganancia) as Ganancia from Detalle_Salida where Convert (Date, Fecha)<= Convert(Date,'" & Format(EndCalendar.SelectionEnd, _dateFormat) & "') and  Convert (Date, Fecha)>= Convert(Date,'" & Format(StartCalendar.SelectionEnd, _dateFormat) & "')"
        Reader = _connection.ConsultaBD_DataTableReader(SQL)
        If Reader.Read Then
            ' With no sales in the range the sum is NULL, so neither box changes.
            If IsDBNull(Reader("Ganancia")) = False Then
                Dim profit = CDbl(Reader("Ganancia"))
                SalesAmountBox.Text = FormatNumber(profit, _decimalPlaces)
                Dim Percentage = Me.FindPercentage(profit, "Trimestres")
                ' The percentage is a whole number, so a profit of 10000 at 3 gives 300.
                CommissionTextBox.Text = FormatNumber(profit * (Percentage / 100), _decimalPlaces)
            End If
        End If
    End Sub

    Private Sub CalculateTotals()
        ' CommissionsSumBox must be set first because TotalPayBox adds its formatted value,
        ' rounded to _decimalPlaces, back in.
        CommissionsSumBox.Text = FormatNumber(CDbl(FirstTierBox.Text) + CDbl(BaseAmountBox2.Text) + CDbl(TextBoxRegion.Text) + CDbl(FourthTierBox.Text) + CDbl(CommissionTextBox.Text), _decimalPlaces)
        TotalPayBox.Text = FormatNumber(CDbl(SalaryBox.Text) + CDbl(CommissionsSumBox.Text), _decimalPlaces)
    End Sub

    Private Sub FillRowsInRange(ByVal ColumnName As String, ByVal txGanAcumulada As TextBox, ByVal txMetaSemana As TextBox)
        'Declare Variables
        Dim Result As Double = 0
        Dim TimeFrame As String = ""

        Select Case ColumnName
            Case "Semana"
                TimeFrame = "Semana"
            Case "Quincenas"
                TimeFrame = "Quincena"
            Case "Meses"
                TimeFrame = "Mes"
            Case "Bimestre"
                TimeFrame = "Bimestre"
            Case "Trimestres"
                TimeFrame = "Trimestre"
        End Select

        'Bucle para parar en la fila correcta
        Dim RowFound As Boolean = False
        Dim RowNumber As Integer = 0
        While RowFound = False And RowNumber < GridCommissions.RowCount
            If GridCommissions.Rows(RowNumber).HeaderCell.Value = TimeFrame Then
                RowFound = True
            Else
                RowNumber += 1
            End If
        End While

        If RowFound = True Then
            ' Every column in the row is rewritten, so earlier values are cleared even where the
            ' range no longer matches.
            For Each Columna As DataGridViewColumn In GridCommissions.Columns
                Dim lowerBound As Long = CLng(Columna.HeaderText.Split(CChar("-"))(0))
                Dim upperBound As Long = CLng(IIf(Columna.HeaderText.Split(CChar("-"))(1).Trim = "Meta", 12231, Columna.HeaderText.Split(CChar("-"))(1).Trim))
                Dim TextToSearch As Double = CDbl(IIf(txGanAcumulada.Text.Length = 0, "", txGanAcumulada.Text))
                If lowerBound <= TextToSearch And (upperBound >= TextToSearch Or upperBound = 12231) Then
                    ' Each column whose range holds the accumulated profit gets the goal text, and
                    ' the others are set empty.
                    GridCommissions.Rows(RowNumber).Cells(Columna.Index).Value = txMetaSemana.Text
                Else
                    GridCommissions.Rows(RowNumber).Cells(Columna.Index).Value = ""
                End If

            Next
        End If
    End Sub
#End Region
End Class
