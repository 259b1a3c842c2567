' Fills the commission form from query results and running totals. When _byPercentage is set,
' CalculateCommissions loads three grids through LoadCalculationGrid and shows each grid's two
' figures in paired boxes. It then sums the debited figure of each grid with GrandTotal and adds
' the salary to get the total pay, calling IncrementProgress before each of its five stages.
' LoadDetailColumns reads the selected employee's rows through _connection, appends one
' GridCommissions column per qualifying row, then calls sacaTextoCriterio with texts chosen by
' App.AppState.DatabaseName. Both methods rely on _decimalPlaces, the form's grids and the
' constant tables in App.
Imports Utilidades
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    Private Sub CalculateCommissions()

        If _byPercentage Then
            ' cantidad and importe are reused for all three grids; each pair of boxes shows their
            ' values as they stand right after the preceding LoadCalculationGrid call, so the
            ' boxes must be written before the next call.
            Dim cantidad As Double = App.NumericConstants.GetDouble(11832)
            Dim importe As Double = App.NumericConstants.GetDouble(11840)
            ' totalAux starts from a table constant and collects the debited figure of each stage.
            Dim totalAux As Double = App.NumericConstants.GetDouble(11848)

            IncrementProgress()
            LoadCalculationGrid(App.StringTable.ReadInternedString(26835), GridCardDiscount, cantidad, importe)
            ' Each FormatNumber call takes its three TriState flags (leading digit, parentheses
            ' for negatives, digit grouping) from the constant table, so any box's format can be
            ' changed there without touching this code.
            CardCreditedBox.Text = FormatNumber(cantidad, _decimalPlaces, CType(App.NumericConstants.GetInt32(11856), TriState), CType(App.NumericConstants.GetInt32(11860), TriState), CType(App.NumericConstants.GetInt32(11864), TriState))
            CardDebitedBox.Text = FormatNumber(importe, _decimalPlaces, CType(App.NumericConstants.GetInt32(11868), TriState), CType(App.NumericConstants.GetInt32(11872), TriState), CType(App.NumericConstants.GetInt32(11876), TriState))
            ' Only importe feeds the running total; cantidad is displayed but never summed.
            totalAux += importe

            IncrementProgress()
            LoadCalculationGrid(App.StringTable.ReadInternedString(27356), GridAffinity, cantidad, importe)
            AffinityCreditedBox.Text = FormatNumber(cantidad, _decimalPlaces, CType(App.NumericConstants.GetInt32(11880), TriState), CType(App.NumericConstants.GetInt32(11884), TriState), CType(App.NumericConstants.GetInt32(11888), TriState))
            AffinityDebitedBox.Text = FormatNumber(importe, _decimalPlaces, CType(App.NumericConstants.GetInt32(11892), TriState), CType(App.NumericConstants.GetInt32(11896), TriState), CType(App.NumericConstants.GetInt32(11900), TriState))
            totalAux += importe

            IncrementProgress()
            LoadCalculationGrid(App.StringTable.ReadInternedString(27359), GridAutoDebit, cantidad, importe)
            AutoDebitCreditedBox.Text = FormatNumber(cantidad, _decimalPlaces, CType(App.NumericConstants.GetInt32(11904), TriState), CType(App.NumericConstants.GetInt32(11908), TriState), CType(App.NumericConstants.GetInt32(11912), TriState))
            AutoDebitDebitedBox.Text = FormatNumber(importe, _decimalPlaces, CType(App.NumericConstants.GetInt32(11916), TriState), CType(App.NumericConstants.GetInt32(11920), TriState), CType(App.NumericConstants.GetInt32(11924), TriState))
            totalAux += importe

            IncrementProgress()
            UnreconciledCreditBox.Text = FormatNumber(TotalCommission, _decimalPlaces, CType(App.NumericConstants.GetInt32(11928), TriState), CType(App.NumericConstants.GetInt32(11932), TriState), CType(App.NumericConstants.GetInt32(11936), TriState))
            UnreconciledDebitBox.Text = FormatNumber(GrandTotal, _decimalPlaces, CType(App.NumericConstants.GetInt32(11940), TriState), CType(App.NumericConstants.GetInt32(11944), TriState), CType(App.NumericConstants.GetInt32(11948), TriState))
            ' This stage adds GrandTotal rather than TotalCommission, matching the debit box
            ' above. Example: debit figures of 10, 20 and 30 from the grids plus a GrandTotal of 5
            ' add 65 to totalAux's starting value.
            totalAux += GrandTotal

            IncrementProgress()
            TotalCommissionsBox.Text = FormatNumber(totalAux, _decimalPlaces, CType(App.NumericConstants.GetInt32(11952), TriState), CType(App.NumericConstants.GetInt32(11956), TriState), CType(App.NumericConstants.GetInt32(11960), TriState))
            ' CDbl needs SalaryBox to hold a number in the current culture's format; empty or
            ' non-numeric text raises InvalidCastException before any total is shown.
            TotalPayBox.Text = FormatNumber(CDbl(SalaryBox.Text) + totalAux, _decimalPlaces, CType(App.NumericConstants.GetInt32(11964), TriState), CType(App.NumericConstants.GetInt32(11968), TriState), CType(App.NumericConstants.GetInt32(11972), TriState))
        Else
            ' When _byPercentage is false the amount boxes are not filled here; reseteaImportes is
            ' called instead.
            reseteaImportes()
        End If

        ' This header change runs in both branches, so it depends only on RateRadioButton and is
        ' applied even when no grid was reloaded.
        If RateRadioButton.Checked Then
            GridCardDiscount.Columns(App.StringTable.ReadInternedString(27362)).HeaderText = App.StringTable.ReadInternedString(27379)
            GridAffinity.Columns(App.StringTable.ReadInternedString(25323)).HeaderText = App.StringTable.ReadInternedString(27379)
            GridAutoDebit.Columns(App.StringTable.ReadInternedString(26558)).HeaderText = App.StringTable.ReadInternedString(27379)
        End If
    End Sub

    ''' <summary>
    ''' Adds one commission column per product row for the selected employee whose value exceeds the
    ''' threshold, then writes criterion texts for the database name.
    ''' </summary>
    Private Sub LoadDetailColumns()
        ' numProduc is passed as each new column's name, converted to text, and is advanced after
        ' every added column.
        Dim numProduc As Integer = App.NumericConstants.GetInt32(11976)
        Dim res As DataTableReader
        Dim sql As String
        ' kk holds the lower bound written into the next column header.
        Dim kk As Double = App.NumericConstants.GetDouble(11980)

        ' Doubling single quotes keeps the employee code inside one SQL string literal.
        sql = App.StringTable.ReadInternedString(27392) & Replace(_employee.codigo, "'", "''") & App.StringTable.ReadInternedString(27499)
        res = _connection.ConsultaBD_DataTableReader(sql)

        While res.Read
            ' Rows whose value does not exceed the threshold add no column and leave kk and
            ' numProduc unchanged.
            If res(App.StringTable.ReadInternedString(27542)) > App.NumericConstants.GetInt32(11988) Then
                ' The header joins kk, a separator text and the row's value. Example: with kk
                ' starting at k and qualifying rows of 100 and 200, the headers read k, separator,
                ' 100, then 100 plus the increment, separator, 200.
                GridCommissions.Columns.Add(numProduc, kk & App.StringTable.ReadInternedString(27567) & res(App.StringTable.ReadInternedString(27542)))
                ' These three settings use an index counted back from Columns.Count, so they apply
                ' relative to the current end of the collection.
                GridCommissions.Columns.Item(GridCommissions.Columns.Count - App.NumericConstants.GetInt32(11996)).FillWeight = App.NumericConstants.GetSingle(12000)
                GridCommissions.Columns.Item(GridCommissions.Columns.Count - App.NumericConstants.GetInt32(12004)).AutoSizeMode = CType(App.NumericConstants.GetInt32(12008), DataGridViewAutoSizeColumnMode)
                GridCommissions.Columns.Item(GridCommissions.Columns.Count - App.NumericConstants.GetInt32(12012)).DefaultCellStyle.Alignment = CType(App.NumericConstants.GetInt32(12016), DataGridViewContentAlignment)

                ' kk moves past this row's value so the next header's range starts after it.
                kk = res(App.StringTable.ReadInternedString(27542)) + App.NumericConstants.GetInt32(12020)
                numProduc = numProduc + App.NumericConstants.GetInt32(12024)
            End If
        End While

        ' Headers are finished and criterion texts written only when the column count exceeds the
        ' threshold; otherwise the method ends here.
        If GridCommissions.Columns.Count > App.NumericConstants.GetInt32(12028) Then
            ' The header at this position is overwritten using kk as left by the last qualifying
            ' row, minus a constant, followed by a closing text, since no further row will supply
            ' an upper bound.
            GridCommissions.Columns.Item(GridCommissions.Columns.Count - App.NumericConstants.GetInt32(12032)).HeaderText = kk - App.NumericConstants.GetDouble(12036) & App.StringTable.ReadInternedString(27574)

            ' Which criterion texts are written depends on DatabaseName; the two calls outside the
            ' If blocks always run when this block is reached.
            If (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27082)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27123)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27099)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20323)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(21155)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(21219)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27144)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20781)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(21641)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(21507)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27106)) Then
                sacaTextoCriterio(App.StringTable.ReadInternedString(26835))
            End If

            sacaTextoCriterio(App.StringTable.ReadInternedString(27356))

            If (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27082)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27099)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27106)) Then
                sacaTextoCriterio(App.StringTable.ReadInternedString(27359))
            End If

            If (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27082)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27123)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27099)) Or
                (App.AppState.DatabaseName = App.StringTable.ReadInternedString(27106)) Then
                sacaTextoCriterio(App.StringTable.ReadInternedString(26416))
            End If

            sacaTextoCriterio(App.StringTable.ReadInternedString(27587))
        End If
    End Sub

End Class
