' Sums the net amount (Amount minus Disc_Amt) of accounts-receivable lines for the current
' employee's customer code, once for credit notes and once for invoices. Each function picks an
' addr_num range from the report type and bounds the lines by the two calendars. It then builds
' the SQL text, passes it through ConvertDateSeparators and runs it on _connection. Only the Total
' column of the first row is read, and Utilidades.nCero is kept when no row or a NULL total comes
' back.
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form
    Private Function QueryCreditNoteAmount(ByVal TipoReporte As String) As Double
        Dim ibaseComision As Double = Utilidades.nCero
        Dim lcwhereAgents As String = ""
        Dim lctitulo As String = ""
        Select Case TipoReporte
            Case "R"
                lcwhereAgents = "addr_num Between '30000' AND '30999'"
                lctitulo = "Comisiones de Real Estate"
            Case "I"
                lcwhereAgents = "addr_num Between '100' AND '200'"
                lctitulo = "Comision Telefonia Antigua"
            Case "M"
                lcwhereAgents = "addr_num Between '    8000' AND '8999'"
                lctitulo = "Comision Telefonia Movil"
        End Select
        Dim sSql As String() = {}
        ' This gives seven slots, 0 to 6, which String.Concat joins in index order.
        ReDim Preserve sSql(6)
        sSql(0) = "SELECT SUM(B.Amount - B.Disc_Amt) Total FROM Artrans A INNER JOIN Artranln B ON A.trans_num = B.trans_num WHERE A.module = 'AR'AND A.trans_type='CM' AND A.Status <>'V' "
        sSql(1) = " AND ("
        ' Both bounds use SelectionEnd, the last selected day of each calendar, formatted with
        ' _dateFormat.
        sSql(2) = "B.trans_date Between'" & Format(Me.StartCalendar.SelectionEnd, _dateFormat) & "'"
        sSql(3) = " AND '" & Format(Me.EndCalendar.SelectionEnd, _dateFormat) & "'"
        sSql(4) = ")"
        sSql(5) = "AND " & lcwhereAgents
        ' Doubling single quotes keeps the employee code inside one SQL string literal.
        sSql(6) = " AND Primary_Cust ='" & Replace(_employee.codigo, "'", "''") & "'"
        Dim query As String = String.Concat(sSql)
        query = ConvertDateSeparators(query)
        'Se ejecuta la consulta
        Dim urReader As DataTableReader = _connection.ConsultaBD_DataTableReader(query)
        ' SUM over no matching lines returns NULL, so the IsDBNull check leaves the starting value
        ' in place.
        If urReader.Read Then
            If Not IsDBNull(urReader.Item("Total")) Then
                ibaseComision = CType(urReader.Item("Total"), Double)
            End If
        End If
        QueryCreditNoteAmount = ibaseComision
    End Function
    Private Function QueryInvoiceAmount(ByVal TipoReporte As String) As Object
        Dim ibaseComision As Double = Utilidades.nCero
        Dim lcwhereAgents As String = ""
        Dim lctitulo As String = ""
        Dim ltWhereFecha As String = ""
        ' Only R and M set an agent range here. The query differs from QueryCreditNoteAmount only
        ' in trans_type 'IN'.
        Select Case TipoReporte
            Case "R"
                lcwhereAgents = "addr_num Between '30000' AND '30999'"
                lctitulo = "Comisiones de Real Estate"
            Case "M"
                lcwhereAgents = "addr_num Between '    8000' AND '8999'"
                lctitulo = "Comision Telefonia Movil"
        End Select
        Dim sSql As String() = {}
        ReDim Preserve sSql(6)
        sSql(0) = "SELECT SUM(B.Amount - B.Disc_Amt) Total FROM Artrans A INNER JOIN Artranln B ON A.trans_num = B.trans_num WHERE A.module = 'AR'AND A.trans_type='IN' AND A.Status <>'V' "
        sSql(1) = " AND ("
        sSql(2) = "B.trans_date Between'" & Format(Me.StartCalendar.SelectionEnd, _dateFormat) & "'"
        sSql(3) = " AND '" & Format(Me.EndCalendar.SelectionEnd, _dateFormat) & "'"
        sSql(4) = ")"
        sSql(5) = "AND " & lcwhereAgents
        sSql(6) = " AND Primary_Cust ='" & Replace(_employee.codigo, "'", "''") & "'"
        Dim query As String = String.Concat(sSql)
        query = ConvertDateSeparators(query)
        'Se ejecuta la consulta
        Dim urReader As DataTableReader = _connection.ConsultaBD_DataTableReader(query)
        If urReader.Read Then
            If Not IsDBNull(urReader.Item("Total")) Then
                ibaseComision = CType(urReader.Item("Total"), Double)
            End If
        End If
        ' The Double total is returned boxed in the Object return type.
        QueryInvoiceAmount = ibaseComision
    End Function
End Class
