Imports App
Imports Utilidades
Imports Comisiones.frmMain
Partial Public Class frmCalculo
    Inherits Form

    ''' <summary>
    ''' Loads into the grid every row for one concept (card discount, affinity or automatic debit)
    ''' for the selected employee and date range, and returns the credited and debited totals
    ''' through the two ByRef arguments. The concept chooses the code, the name and the filter text.
    ''' RateRadioButton chooses between fixed query texts and texts built with that name, and in
    ''' rate mode it adds further queries. Every query fills the same DataSet table, so rows from
    ''' all of them land in one table that is then sorted, bound and highlighted. Totals come from
    ''' Compute over that table, which also overwrites the form's TotalCommission and GrandTotal.
    ''' </summary>
    Private Sub LoadCalculationGrid(pConcepto As String, pGrilla As DataGridView, ByRef pImpAcre As Double, ByRef pImpDeb As Double)
        ' Both outputs start at zero, so they stay zero when the table is empty or its amount sum
        ' is not positive.
        pImpAcre = 0
        pImpDeb = 0
        Dim da As OleDb.OleDbDataAdapter
        Dim sql_where As String
        Dim codigo As String = ""
        Dim sql, nombre As String
        Dim ds As DataSet
        Dim sql_temp As String = ""
        nombre = ""
        sql = ""
        Dim sql_filtroPorc As String
        Dim lector As DataTableReader
        Dim sql_porc As String
        Dim porcentaje, valor As Double
        Dim sql_filtroPorc2 As String
        Dim lector2 As DataTableReader
        Dim sql_porc2 As String
        Dim porcentaje2, valor2 As Double

        ' There is no Case Else, so any other concept leaves codigo, nombre and sql_temp empty,
        ' hides no column, and never reaches the automatic-debit block below.
        Select Case pConcepto
            Case cTextoDescuentoTarjeta
                codigo = StringTable.ReadInternedString(27999)
                nombre = StringTable.ReadInternedString(57499)
                sql_temp = cTextoDescuentoTarjeta
                ' The grid must already contain this column when the method is called, because
                ' Columns returns Nothing for an unknown name and setting Visible on it would
                ' throw.
                pGrilla.Columns("tjcod").Visible = False
            Case cTextoAfinidad
                codigo = StringTable.ReadInternedString(28425)
                nombre = StringTable.ReadInternedString(39523)
                sql_temp = cTextoAfinidad
                pGrilla.Columns("afcod").Visible = False
            Case cTextoDebitoAutomatico
                codigo = StringTable.ReadInternedString(28486)
                nombre = StringTable.ReadInternedString(57499)
                ' Automatic debit reuses the card-discount name and filter text, so the two extra
                ' card-discount queries further down also run for it.
                sql_temp = cTextoDescuentoTarjeta
                pGrilla.Columns("bancod").Visible = False
        End Select

        'ACREDITACION
        If RateRadioButton.Checked Then
            ' In rate mode the credit query is a fixed text, with its own variant for automatic
            ' debit; otherwise the text is built with the concept name inserted four times.
            sql = StringTable.ReadInternedString(57518)
            If pConcepto = cTextoDebitoAutomatico Then sql = StringTable.ReadInternedString(58578)
        Else
            sql = StringTable.ReadInternedString(59750) & nombre & StringTable.ReadInternedString(60028) & nombre & _
                StringTable.ReadInternedString(60155) & nombre & StringTable.ReadInternedString(60871) & nombre & _
                StringTable.ReadInternedString(60930)
        End If
        ' The end calendar's date is placed before the start calendar's date, and quotes in the
        ' employee code are doubled so the code stays inside its SQL literal.
        sql_where = StringTable.ReadInternedString(60947) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
            StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
            StringTable.ReadInternedString(61040) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(61115) & Replace(_employee.codigo, "'", "''") & _
            StringTable.ReadInternedString(61194) & codigo & StringTable.ReadInternedString(61209) & sql_temp & _
            StringTable.ReadInternedString(17785)
        ' Rate mode appends one more condition to the credit filter.
        If RateRadioButton.Checked Then sql_where &= StringTable.ReadInternedString(61296)
        sql &= sql_where
        sql = ConvertDateSeparators(sql)

        'Ejecucion de QUERYS
        da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
        ds = New DataSet
        ' The first Fill creates the table, and each later Fill with the same table name appends
        ' its rows to it, adding any columns the table lacks by default.
        da.Fill(ds, cTableDefault)

        ' Rate mode runs a second credit query whose filter uses the employee code three times.
        If RateRadioButton.Checked Then
            sql = StringTable.ReadInternedString(61359)
            sql_where = StringTable.ReadInternedString(62817) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(62904) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(62969) & Replace(_employee.codigo, "'", "''") & _
                StringTable.ReadInternedString(61115) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(63042) & sql_temp & _
                StringTable.ReadInternedString(17785)
            sql &= sql_where
            da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
            da.Fill(ds, cTableDefault)
        End If

        'DEBITO
        If RateRadioButton.Checked Then
            sql = StringTable.ReadInternedString(63125)
            If pConcepto = cTextoDebitoAutomatico Then sql = StringTable.ReadInternedString(64425)
        Else
            sql = StringTable.ReadInternedString(65813) & nombre & StringTable.ReadInternedString(66163) & nombre & _
                StringTable.ReadInternedString(66315) & nombre & StringTable.ReadInternedString(67151) & nombre & _
                StringTable.ReadInternedString(60930)
        End If
        sql_where = StringTable.ReadInternedString(67234) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
            StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
            StringTable.ReadInternedString(67351) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(61115) & Replace(_employee.codigo, "'", "''") & _
            StringTable.ReadInternedString(61194) & codigo.Replace(StringTable.ReadInternedString(67450), StringTable.ReadInternedString(67467)) & _
            StringTable.ReadInternedString(61209) & sql_temp & StringTable.ReadInternedString(67508)
        sql &= sql_where
        da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
        da.Fill(ds, cTableDefault)

        ' This is true for both card discount and automatic debit, because both set sql_temp to
        ' the card-discount text; affinity skips these two queries.
        If sql_temp = cTextoDescuentoTarjeta Then
            ' Each of the two extra queries has one text for rate mode and another otherwise; the
            ' first query uses the credit filter's opening and the second uses the debit filter's
            ' opening.
            If RateRadioButton.Checked Then sql = StringTable.ReadInternedString(67696) Else sql = StringTable.ReadInternedString(68924)
            sql_where = StringTable.ReadInternedString(60947) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(70168) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(61115) & Replace(_employee.codigo, "'", "''") & _
                StringTable.ReadInternedString(61194) & codigo.Replace(StringTable.ReadInternedString(57111), StringTable.ReadInternedString(57247)) & _
                StringTable.ReadInternedString(61209) & sql_temp & StringTable.ReadInternedString(17785)
            sql &= sql_where
            sql = ConvertDateSeparators(sql)
            da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
            da.Fill(ds, cTableDefault)

            If RateRadioButton.Checked Then sql = StringTable.ReadInternedString(70251) Else sql = StringTable.ReadInternedString(71573)
            sql_where = StringTable.ReadInternedString(67234) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                StringTable.ReadInternedString(70168) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(61115) & Replace(_employee.codigo, "'", "''") & _
                StringTable.ReadInternedString(61194) & codigo.Replace(StringTable.ReadInternedString(57111), StringTable.ReadInternedString(57247)) & _
                StringTable.ReadInternedString(61209) & sql_temp & StringTable.ReadInternedString(17785)
            sql &= sql_where
            sql = ConvertDateSeparators(sql)
            da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
            da.Fill(ds, cTableDefault)
        End If

        ' For automatic debit in rate mode, each of the two reader loops runs one extra query per
        ' row it reads, so a reader that returns three rows adds three more fills to the table.
        If pConcepto = cTextoDebitoAutomatico Then
            If RateRadioButton.Checked Then
                sql_porc = StringTable.ReadInternedString(72913)
                sql_filtroPorc = StringTable.ReadInternedString(60947) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                    StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                    StringTable.ReadInternedString(61040) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(74123)
                sql_porc &= sql_filtroPorc
                lector = _connection.ConsultaBD_DataTableReader(sql_porc)
                While lector.Read()
                    valor = CDbl(lector(StringTable.ReadInternedString(25295)))
                    ' FindPercentage derives the percentage from the row's value, the percentage
                    ' is written into the query text twice, and the row's key column narrows the
                    ' filter to that row.
                    porcentaje = FindPercentage(valor, pConcepto)
                    sql = StringTable.ReadInternedString(74202) & CStr(porcentaje) & StringTable.ReadInternedString(74732) & _
                        CStr(porcentaje) & StringTable.ReadInternedString(74789)
                    sql_where = StringTable.ReadInternedString(60947) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                        StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                        StringTable.ReadInternedString(39520) & StringTable.ReadInternedString(62969) & Replace(_employee.codigo, "'", "''") & _
                        StringTable.ReadInternedString(74123) & StringTable.ReadInternedString(75389) & lector(StringTable.ReadInternedString(25197))
                    sql &= sql_where
                    sql = ConvertDateSeparators(sql)
                    da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
                    da.Fill(ds, cTableDefault)
                End While
                lector.Close()
            End If
            If RateRadioButton.Checked Then
                sql_porc2 = StringTable.ReadInternedString(75460)
                sql_filtroPorc2 = StringTable.ReadInternedString(76750) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                    StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                    StringTable.ReadInternedString(76853) & Replace(_employee.codigo, "'", "''") & StringTable.ReadInternedString(76938)
                sql_porc2 &= sql_filtroPorc2
                lector2 = _connection.ConsultaBD_DataTableReader(sql_porc2)
                While lector2.Read()
                    valor2 = CDbl(lector2(StringTable.ReadInternedString(25295)))
                    porcentaje2 = FindPercentage(valor2, pConcepto)
                    sql = StringTable.ReadInternedString(77027) & CStr(porcentaje2) & StringTable.ReadInternedString(74732) & _
                        CStr(porcentaje2) & StringTable.ReadInternedString(77587)
                    sql_where = StringTable.ReadInternedString(76750) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                        StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                        StringTable.ReadInternedString(39520) & StringTable.ReadInternedString(78237) & Replace(_employee.codigo, "'", "''") & _
                        StringTable.ReadInternedString(76938) & StringTable.ReadInternedString(78320) & lector2(StringTable.ReadInternedString(25197))
                    sql &= sql_where
                    da = New OleDb.OleDbDataAdapter(sql, AppState.MainConnection)
                    da.Fill(ds, cTableDefault)
                End While
                lector2.Close()
            End If
        End If

        ' Sorting the DefaultView before binding makes the grid show the rows in that order,
        ' because a bound DataTable is displayed through its default view.
        ds.Tables(cTableDefault).DefaultView.Sort = "Recojada"
        pGrilla.DataSource = ds.Tables(cTableDefault)

        'Formateo
        If pConcepto <> cTextoAfinidad Then
            Dim filtroCodigo As String = cFieldCodigo
            If pConcepto = cTextoDebitoAutomatico Then filtroCodigo = cFieldCodigoDebito
            ' Rows whose code equals cTarjetasNoMatcheo get the focus color as their background.
            For Each filila As DataGridViewRow In pGrilla.Rows
                If filila.Cells(filtroCodigo).Value = cTarjetasNoMatcheo Then filila.DefaultCellStyle.BackColor = AppState.ColoringHelper.ObtenerColor_Foco
            Next
        End If
        ' Clears the selection left on the grid after binding, so no row starts out selected.
        pGrilla.ClearSelection()

        ' Compute returns DBNull when there are no rows to sum, so the null check runs first and
        ' AndAlso keeps the comparison from seeing a null. Only a positive amount sum sets the
        ' outputs; a sum of 0 leaves both at 0 even if the importe sums are not zero.
        If Not IsDBNull(ds.Tables(cTableDefault).Compute("SUM(" & cFieldMonto & ")", strNULL)) AndAlso ds.Tables(cTableDefault).Compute("SUM(" & cFieldMonto & ")", strNULL) > 0 Then
            pImpAcre = ds.Tables(cTableDefault).Compute("SUM(" & cFieldImporte & ")", strNULL)
            pImpDeb = ds.Tables(cTableDefault).Compute("SUM(" & cFieldImporteDebito & ")", strNULL)
        End If
        ' This applies the same test to the cFilterNoMatcheo rows only. When the test fails,
        ' TotalCommission and GrandTotal keep whatever values they already held, because this
        ' method does not reset them.
        If Not IsDBNull(ds.Tables(cTableDefault).Compute("SUM(" & cFieldMonto & ")", cFilterNoMatcheo)) AndAlso ds.Tables(cTableDefault).Compute("SUM(" & cFieldMonto & ")", cFilterNoMatcheo) > 0 Then
            TotalCommission = ds.Tables(cTableDefault).Compute("SUM(" & cFieldImporte & ")", cFilterNoMatcheo)
            GrandTotal = ds.Tables(cTableDefault).Compute("SUM(" & cFieldImporteDebito & ")", cFilterNoMatcheo)
        End If
    End Sub

End Class
