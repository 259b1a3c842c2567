' Fills a commission grid and its total boxes for the employee held in _employee, over the range
' picked in the two calendars. CalculateCommissions looks up a percentage from the period's
' invoicing total. It then runs one to four OleDb queries, each embedding that percentage, the
' dates and the escaped employee code, and fills every result into one named DataTable of a single
' DataSet. The paid and free boxes are recomputed from that table after the queries, so they
' reflect every row loaded so far. AccumulatedTextBox and FourthTierBox are added to rather than
' replaced, so repeated calls keep growing them.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

#Region "Metodo Mostrar Totales"
    ''' <summary>
    ''' cComis is matched against table strings to decide which queries run, which columns go into
    ''' campo and campo2, and which grid column drives highlighting. A type matching no Case branch
    ''' leaves campo and campo2 Nothing, so empty column names are concatenated into the SQL.
    ''' </summary>
    Private Sub CalculateCommissions(ByVal cComis As String, ByVal dgvEnsa As DataGridView, _
                                     ByVal txtPendiente As TextBox, ByVal txtPagado As TextBox, _
                                     ByVal txtClibre As TextBox)

        ' Pending is set first so it keeps this default text when the final row-count check fails.
        txtPendiente.Text = FormatNumber(App.StringTable.ReadInternedString(22545), _decimalPlaces)
        Dim da As OleDbDataAdapter
        Dim campo As String = Nothing
        Dim campo2 As String = Nothing
        Dim porcentaje As Double
        Dim sql As String
        Dim ds As DataSet
        ' For one tier the licence fees total is added before the percentage lookup, so the rate
        ' depends on the combined total.
        Dim total As Double = CDbl(GetInvoicingTotal(cComis))
        ' vnCobro keeps this default unless the licence-fee tier replaces it below.
        Dim vnCobro As Double = App.NumericConstants.GetDouble(12356)

        If cComis = App.StringTable.ReadInternedString(26835) Then
            vnCobro = CDbl(GetLicenseFeesTotal(App.StringTable.ReadInternedString(26835)))
            total += vnCobro
        End If

        ' This percentage is reused by every query except the satisfaction one, which reassigns
        ' porcentaje before building its SQL.
        porcentaje = FindPercentage(total, cComis)

        Dim columna As String

        ' Only the first and third branches set campo2, which the satisfaction query uses.
        Select Case cComis
            Case App.StringTable.ReadInternedString(26835)
                campo = App.StringTable.ReadInternedString(27999)
                campo2 = App.StringTable.ReadInternedString(28203)
            Case App.StringTable.ReadInternedString(27356)
                campo = App.StringTable.ReadInternedString(28425)
            Case App.StringTable.ReadInternedString(27359)
                campo = App.StringTable.ReadInternedString(28486)
                campo2 = App.StringTable.ReadInternedString(28628)
        End Select

        ' CStr follows the current culture, and the Replace swaps one substring of that text
        ' before it is spliced in. Single quotes in the employee code are doubled so it stays
        ' inside its SQL literal. The end date is placed before the start date.
        sql = App.StringTable.ReadInternedString(28782) & _
              CStr(porcentaje / App.NumericConstants.GetDouble(12408)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
              App.StringTable.ReadInternedString(29207) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
              App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
              App.StringTable.ReadInternedString(29604) & campo & _
              App.StringTable.ReadInternedString(29625) & Replace(_employee.codigo, "'", "''") & _
              App.StringTable.ReadInternedString(29704)

        ' For this type the query built above is discarded and replaced as a whole.
        If cComis = App.StringTable.ReadInternedString(27359) Then
            sql = App.StringTable.ReadInternedString(29771) & _
                  CStr(porcentaje / App.NumericConstants.GetDouble(12472)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
                  App.StringTable.ReadInternedString(30169) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29604) & campo & _
                  App.StringTable.ReadInternedString(29625) & Replace(_employee.codigo, "'", "''")
        End If

        ' Dates are converted here only when the pattern matches, while the later queries always
        ' convert them.
        If Regex.IsMatch(sql, App.StringTable.ReadInternedString(30689), CType(App.NumericConstants.GetInt32(12512), RegexOptions)) Then sql = ConvertDateSeparators(sql)
        da = New OleDbDataAdapter(sql, App.AppState.MainConnection)
        ds = New DataSet()
        ' The first Fill creates the named table. Later Fill calls with the same name add their
        ' rows to that same table.
        da.Fill(ds, App.StringTable.ReadInternedString(30871))

        ' Compute with an empty filter aggregates over every row in the table, including rows
        ' added by earlier fills.
        If ds.Tables(App.StringTable.ReadInternedString(30871)).Rows.Count > App.NumericConstants.GetInt32(12516) Then
            txtPagado.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30892), ""), _decimalPlaces)
            txtClibre.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30917), ""), _decimalPlaces)
        End If

        ' The licence-fee tier appends two more result sets. The paid and free boxes are refreshed
        ' after each one, so they end up covering all rows loaded so far.
        If cComis = App.StringTable.ReadInternedString(26835) Then
            sql = App.StringTable.ReadInternedString(30944) & _
                  CStr(porcentaje / App.NumericConstants.GetDouble(12564)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
                  App.StringTable.ReadInternedString(31600) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(32132) & Replace(_employee.codigo, "'", "''")
            sql = ConvertDateSeparators(sql)
            da = New OleDbDataAdapter(sql, App.AppState.MainConnection)
            da.Fill(ds, App.StringTable.ReadInternedString(30871))

            If ds.Tables(App.StringTable.ReadInternedString(30871)).Rows.Count > App.NumericConstants.GetInt32(12596) Then
                txtPagado.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30892), ""), _decimalPlaces)
                txtClibre.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30917), ""), _decimalPlaces)
            End If

            ' The percentage is spliced into this query twice, both times with the same
            ' divide-and-replace conversion.
            sql = App.StringTable.ReadInternedString(32348) & _
                  CStr(porcentaje / App.NumericConstants.GetDouble(12636)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
                  App.StringTable.ReadInternedString(33108) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(33780) & Replace(_employee.codigo, "'", "''") & _
                  App.StringTable.ReadInternedString(34016) & _
                  CStr(porcentaje / App.NumericConstants.GetDouble(12676)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
                  App.StringTable.ReadInternedString(34626)
            sql = ConvertDateSeparators(sql)
            da = New OleDbDataAdapter(sql, App.AppState.MainConnection)
            da.Fill(ds, App.StringTable.ReadInternedString(30871))

            If ds.Tables(App.StringTable.ReadInternedString(30871)).Rows.Count > App.NumericConstants.GetInt32(12688) Then
                txtPagado.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30892), ""), _decimalPlaces)
                txtClibre.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30917), ""), _decimalPlaces)
            End If
        End If

        ' The satisfaction rows are added for every type except the one matching the second Case
        ' branch.
        If cComis <> App.StringTable.ReadInternedString(27356) Then
            total = CDbl(GetSatisfactionInvoicing(cComis))
            ' When the box's text length equals the configured constant, the table's default
            ' string is parsed instead of the box text. The satisfaction total is then added, so
            ' the box accumulates across calls.
            AccumulatedTextBox.Text = CStr(CDbl(IIf(AccumulatedTextBox.Text.Length = App.NumericConstants.GetInt32(12724), App.StringTable.ReadInternedString(22545), AccumulatedTextBox.Text)) + total)
            ' The rate is looked up under a fixed category rather than cComis, so it depends only
            ' on the satisfaction total.
            porcentaje = FindPercentage(total, App.StringTable.ReadInternedString(26416))
            sql = App.StringTable.ReadInternedString(34643) & _
                  CStr(porcentaje / App.NumericConstants.GetDouble(12740)).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & _
                  App.StringTable.ReadInternedString(35029) & Format(EndCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29589) & Format(StartCalendar.SelectionEnd, _dateFormat) & _
                  App.StringTable.ReadInternedString(29604) & campo2 & _
                  App.StringTable.ReadInternedString(35595) & Replace(_employee.codigo, "'", "''")
            sql = ConvertDateSeparators(sql)
            da = New OleDbDataAdapter(sql, App.AppState.MainConnection)
            da.Fill(ds, App.StringTable.ReadInternedString(30871))
        End If

        ' The sort is set on the view before binding, so the grid shows the rows already ordered.
        ds.Tables(App.StringTable.ReadInternedString(30871)).DefaultView.Sort = App.StringTable.ReadInternedString(35682)
        dgvEnsa.DataSource = ds.Tables(App.StringTable.ReadInternedString(30871))

        If cComis <> App.StringTable.ReadInternedString(27356) Then
            ' The highlight column depends on the type. Rows whose cell equals the table string
            ' get the focus colour.
            columna = App.StringTable.ReadInternedString(25400)
            If cComis = App.StringTable.ReadInternedString(27359) Then columna = App.StringTable.ReadInternedString(26608)

            For Each fila As DataGridViewRow In dgvEnsa.Rows
                If fila.Cells(columna).Value = App.StringTable.ReadInternedString(35703) Then fila.DefaultCellStyle.BackColor = App.AppState.ColoringHelper.ObtenerColor_Foco
            Next
        End If
        ' Clearing the selection leaves no row selected, so the focus colour of the first row is
        ' not hidden by the selection colour.
        dgvEnsa.ClearSelection()

        If ds.Tables(App.StringTable.ReadInternedString(30871)).Rows.Count > App.NumericConstants.GetInt32(12800) Then
            ' Pending uses the same aggregate expression as txtClibre, but over the table after
            ' any satisfaction rows were added.
            txtPendiente.Text = FormatNumber(ds.Tables(App.StringTable.ReadInternedString(30871)).Compute(App.StringTable.ReadInternedString(30917), ""), _decimalPlaces)
            ' The amount added is the aggregate now minus its value when txtClibre was last set.
            ' For example, if txtClibre showed 500 and pending now shows 650, FourthTierBox grows
            ' by 150.
            FourthTierBox.Text = CStr(CDbl(IIf(FourthTierBox.Text.Length = App.NumericConstants.GetInt32(12816), App.StringTable.ReadInternedString(22545), FourthTierBox.Text)) + (CDbl(txtPendiente.Text) - CDbl(txtClibre.Text)))
        End If

    End Sub

#End Region

End Class
