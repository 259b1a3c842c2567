' Builds a form's commission grid for one operation mode by running up to two OleDb queries for
' the selected employee over the calendar date range. Non-'FER' rows earn requested points from
' the credit-note total's percentage, and in all modes except MUTUO_TRANSFERIDO the 'FER' rows
' earn delivered points from the invoice total's percentage. Both result sets share one DataTable,
' which is sorted, bound to the grid and summed into the text boxes. The running
' AccumulatedTextBox and FourthTierBox values grow with each call.
Imports System.Data.OleDb
Imports Comisiones.BaseDeDatos
Imports Utilidades
Imports App

Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' t1 receives the delivered-points total, t2 the requested-points total and t3 the delivered
    ''' points of the non-'FER' rows.
    ''' </summary>
    Private Sub FillCommissionGrid(ByVal sModo As String, ByVal dgv As DataGridView, ByVal t1 As TextBox, ByVal t2 As TextBox, ByVal t3 As TextBox)

        ' Zeroed first so t1 reads zero when neither query returns rows.
        t1.Text = FormatNumber("0", _decimalPlaces)

        Dim dAD As OleDbDataAdapter

        Dim sPuntoSolicitado As String = Nothing
        Dim sPuntoEntregado As String = Nothing
        Dim dPuntoObtenido As Double

        Dim sTexto As String
        Dim sTabla As String
        Dim ds As DataSet

        ' The percentage tier comes from this mode's credit-note total. The points for each row
        ' are that row's Monto times that rate.
        Dim dTotal As Double = QueryCreditNoteAmount(sModo)
        dPuntoObtenido = FindPercentage(dTotal, sModo)
        sTabla = ""

        Dim sColumna As String
        Dim dr As DataGridViewRow

        ' Picks the table and the employee columns for the mode. MUTUO_TRANSFERIDO sets no
        ' delivered column, which is why it later skips the 'FER' query.
        Select Case sModo
            Case CUOTA_INDUSTRIAS
                sPuntoSolicitado = "PSCUOTAS"
                sPuntoEntregado = "PECUOTAS"
                sTabla = "Operaciones"

            Case MUTUO_TRANSFERIDO
                sPuntoSolicitado = "PS_TRANS"
                sTabla = "Transferencias"

            Case MUTUO_ENTREGADO
                sPuntoSolicitado = "PSMUTUOS"
                sPuntoEntregado = "PEMUTUOS"
                sTabla = "Operaciones"

        End Select

        ' The rate goes into the SQL as a literal. For example, 2.5 percent becomes "0.025" after
        ' commas turn into dots, so a Monto of 1000 yields 25 points.
        sTexto = "SELECT " & sTabla & ".*, " & sTabla & ".Monto * " & _
                 CStr(dPuntoObtenido / 100).Replace(",", ".") & _
                 " AS PuntosSolicitado, 0 AS PuntosEntregado FROM " & sTabla & _
                 " WHERE " & sTabla & ".Categoria <> 'FER' AND " & sTabla & ".FechaOperacion Between #" & _
                 Format(EndCalendar.SelectionEnd, _dateFormat) & "# and #" & _
                 Format(StartCalendar.SelectionEnd, _dateFormat) & "# AND " & _
                 sPuntoSolicitado & " = ?"

        If sModo = MUTUO_ENTREGADO Then
            sTexto = "SELECT " & sTabla & ".*, " & sTabla & ".Monto * " & _
                     CStr(dPuntoObtenido / 100).Replace(",", ".") & _
                     " AS PuntosSolicitado, 0 AS PuntosEntregado " & _
                     "FROM Operaciones WHERE Operaciones.Categoria <> 'FER' AND Operaciones.FechaOperacion Between #" & _
                     Format(EndCalendar.SelectionEnd, _dateFormat) & "# and #" & _
                     Format(StartCalendar.SelectionEnd, _dateFormat) & "# AND " & _
                     sPuntoSolicitado & " = ?"
        End If

        sTexto = ConvertDateSeparators(sTexto)

        dAD = New OleDbDataAdapter(sTexto, AppState.MainConnection)
        ' The employee code is bound to the single "?" placeholder in the query.
        dAD.SelectCommand.Parameters.AddWithValue("?", ConvertDateSeparators(_employee.codigo))
        ds = New DataSet

        dAD.Fill(ds, "Operaciones")

        ' With no rows, t2 and t3 keep whatever text they held before.
        If ds.Tables("Operaciones").Rows.Count > 0 Then

            t2.Text = FormatNumber(ds.Tables("Operaciones").Compute("SUM(PuntosSolicitado)", ""), _decimalPlaces)
            t3.Text = FormatNumber(ds.Tables("Operaciones").Compute("SUM(PuntosEntregado)", ""), _decimalPlaces)

        End If
        If sModo <> MUTUO_TRANSFERIDO Then

            dTotal = CDbl(QueryInvoiceAmount(sModo))

            ' Adds this invoice total to the running accumulated value, treating an empty box as
            ' zero.
            AccumulatedTextBox.Text = CStr(CDbl(IIf(AccumulatedTextBox.Text.Length = 0, "0", AccumulatedTextBox.Text)) + dTotal)

            ' The empty mode argument makes the delivered rate depend only on the invoice total.
            dPuntoObtenido = FindPercentage(dTotal, "")

            sTexto = "SELECT Operaciones.*, 0 AS PuntosSolicitado, Operaciones.Monto * " & _
                     CStr(dPuntoObtenido / 100).Replace(",", ".") & _
                     " AS PuntosEntregado FROM Operaciones " & _
                     "WHERE Operaciones.Categoria = 'FER' AND Operaciones.FechaOperacion Between #" & _
                     Format(EndCalendar.SelectionEnd, _dateFormat) & "# and #" & _
                     Format(StartCalendar.SelectionEnd, _dateFormat) & "# AND " & _
                     sPuntoEntregado & " = ?"

            sTexto = ConvertDateSeparators(sTexto)

            dAD = New OleDbDataAdapter(sTexto, AppState.MainConnection)
            dAD.SelectCommand.Parameters.AddWithValue("?", ConvertDateSeparators(_employee.codigo))

            ' Filling the same table name appends the 'FER' rows to the rows already loaded.
            dAD.Fill(ds, "Operaciones")

        End If

        ' Sorting the view interleaves both row sets by date before binding.
        ds.Tables("Operaciones").DefaultView.Sort = "FechaOperacion"
        dgv.DataSource = ds.Tables("Operaciones")

        If sModo <> MUTUO_TRANSFERIDO Then
            sColumna = "Categoria"
            ' In the MUTUO_ENTREGADO mode, 'FER' rows are detected through the Cuenta column
            ' rather than Categoria.
            If sModo = MUTUO_ENTREGADO Then sColumna = "Cuenta"
            For Each dr In dgv.Rows
                If dr.Cells(sColumna).Value = "FER" Then dr.DefaultCellStyle.BackColor = AppState.ColoringHelper.ObtenerColor_Foco
            Next
        End If

        dgv.ClearSelection()

        If ds.Tables("Operaciones").Rows.Count > 0 Then

            t1.Text = FormatNumber(ds.Tables("Operaciones").Compute("SUM(PuntosEntregado)", ""), _decimalPlaces)
            ' The first query's rows always carry zero delivered points, so this adds to
            ' FourthTierBox the delivered points minus t3's value.
            FourthTierBox.Text = CStr(CDbl(IIf(FourthTierBox.Text.Length = 0, "0", FourthTierBox.Text)) + (CDbl(t1.Text) - CDbl(t3.Text)))

        End If

    End Sub
End Class
