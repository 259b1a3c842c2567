' Computes an employee's invoicing, license-fee and satisfaction-invoicing totals for one business
' unit by running stored procedures over the period picked in the two calendars. Each function
' builds an EXEC command from the shared _employee code, the dates formatted with _dateFormat and
' a unit argument. It sends the command through ConvertDateSeparators to _connection and reads one
' column from the first row, treating no row or DBNull as zero. _employee, both calendars,
' _dateFormat and _connection must be set before any of these functions is called.
Imports Utilidades

Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    ' Empleado que va a ser calculado

    ' Formato de fecha

    Private Function GetInvoicingTotal(ByVal uneg As String)
        ' The function has no declared return type, so the Double total comes back boxed as
        ' Object, and the result is 0 when neither query yields a value.
        Dim resultado As Double = 0
        Dim subConsulta As String = ""

        ' Maps the unit code to a flag filter that the procedure receives as its last argument;
        ' any other code leaves the filter blank and also skips the second query below.
        Select Case uneg
            Case "US"
                subConsulta = "Dim_Unidad_Negocio.US = 1"
            Case "BRS"
                subConsulta = "Dim_Unidad_Negocio.BRS = 1"
            Case "MIX"
                subConsulta = "Dim_Unidad_Negocio.MIX = 1"
        End Select

        Dim consulta As String
        ' The arguments are, in order, the employee code with single quotes doubled, the end
        ' calendar's date, the start calendar's date, the fixed 'US' value and the filter.
        consulta = "EXEC uspBuscarFacturacion '" + Replace(_employee.codigo, "'", "''") + "', '" + _
            Format(Me.EndCalendar.SelectionEnd, _dateFormat) + "', '" + _
            Format(Me.StartCalendar.SelectionEnd, _dateFormat) + "','US'" + ", '" + subConsulta + "'"

        Dim dtr As Data.DataTableReader
        dtr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(consulta))
        ' Only the first row is read; when there is no row, or the total is DBNull, resultado
        ' stays at 0.
        If dtr.Read Then
            If Not IsDBNull(dtr.Item("Facturacion_total")) Then
                resultado = dtr.Item("Facturacion_total")
            End If

        End If

        ' US adds the total filtered on MIX, and MIX adds the one filtered on BRS.
        If uneg = "US" Or uneg = "MIX" Then
            ' For example, a MIX seller with 1000 under the MIX filter and 250 under the BRS
            ' filter gets 1250, while a BRS seller gets only the single BRS-filtered total.
            If uneg = "MIX" Then
                subConsulta = "Dim_Unidad_Negocio.BRS = 1"
            Else
                subConsulta = "Dim_Unidad_Negocio.MIX = 1"
            End If

            consulta = "EXEC uspBuscarFacturacion '" + Replace(_employee.codigo, "'", "''") + "', '" + _
                Format(Me.EndCalendar.SelectionEnd, _dateFormat) + "', '" + _
                Format(Me.StartCalendar.SelectionEnd, _dateFormat) + "','US'" + ", '" + subConsulta + "'"
            dtr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(consulta))
            If dtr.Read Then
                If Not IsDBNull(dtr.Item("Facturacion_total")) Then
                    resultado = resultado + dtr.Item("Facturacion_total")
                End If
            End If
        End If


        Return resultado
    End Function

    ''' <summary>
    ''' Uses the same two-query scheme as GetInvoicingTotal, but runs uspBuscarLicensesFees, reads
    ''' its Licencias_FEES_total column and closes the reader after each query.
    ''' </summary>
    Private Function GetLicenseFeesTotal(ByVal uneg As String)
        ' Variable para almacenar el resultado de la función
        Dim resultado As Double = 0
        Dim subSql As String
        Dim dtr As Data.DataTableReader

        subSql = ""
        Select Case uneg
            Case "US"
                subSql = "Dim_Unidad_Negocio.US = 1"
            Case "BRS"
                subSql = "Dim_Unidad_Negocio.BRS = 1"
            Case "MIX"
                subSql = "Dim_Unidad_Negocio.MIX = 1"
        End Select

        Dim consulta As String
        consulta = "EXEC uspBuscarLicensesFees '" + Replace(_employee.codigo, "'", "''") + "', '" + _
            Format(Me.EndCalendar.SelectionEnd, _dateFormat) + "', '" + _
            Format(Me.StartCalendar.SelectionEnd, _dateFormat) + "','US'" + ", '" + subSql + "'"
        dtr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(consulta))
        If dtr.Read Then
            If Not IsDBNull(dtr.Item("Licencias_FEES_total")) Then
                resultado = dtr.Item("Licencias_FEES_total")
            End If
        End If
        ' Closing here releases the first reader before dtr is reassigned to the reader from the
        ' bi-regional query.
        dtr.Close()


        ' Caso especial, para empresas bi-regionales se consideran las facturas de uno para sumárselas
        ' al vendedor de USA. Y suma al vendedor de MIX las facturas de BRS.
        If uneg = "US" Or uneg = "MIX" Then
            ' A MIX seller adds the BRS-filtered fees and a US seller adds the MIX-filtered fees,
            ' so each of them gets the sum of two totals.
            If uneg = "MIX" Then
                subSql = "Dim_Unidad_Negocio.BRS = 1"
            Else
                subSql = "Dim_Unidad_Negocio.MIX = 1"
            End If

            consulta = "EXEC uspBuscarLicensesFees '" + Replace(_employee.codigo, "'", "''") + "', '" + _
            Format(Me.EndCalendar.SelectionEnd, _dateFormat) + "', '" + _
            Format(Me.StartCalendar.SelectionEnd, _dateFormat) + "','US'" + ", '" + subSql + "'"
            dtr = _connection.ConsultaBD_DataTableReader(ConvertDateSeparators(consulta))
            If dtr.Read Then
                If Not IsDBNull(dtr.Item("Licencias_FEES_total")) Then
                    resultado = resultado + dtr.Item("Licencias_FEES_total")
                End If
            End If
            dtr.Close()
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Runs a single query that passes the unit code itself, with quotes doubled, instead of a flag
    ''' filter, so it adds no second total.
    ''' </summary>
    Private Function GetSatisfactionInvoicing(ByVal uneg As String)
        ' Variable para almacenar el resultado de la función
        Dim resultado As Double = 0

        Dim dtr As Data.DataTableReader
        Dim consulta As String

        consulta = "EXEC uspCalcularFacturacionSatisfaccion '" + Replace(_employee.codigo, "'", "''") + "', '" + _
            Format(Me.EndCalendar.SelectionEnd, _dateFormat) + "', '" + _
            Format(Me.StartCalendar.SelectionEnd, _dateFormat) + "','US'" + ", '" + Replace(uneg, "'", "''") + "'"
        ' The whole command text is passed through ConvertDateSeparators, not only the employee
        ' code.
        consulta = ConvertDateSeparators(consulta)
        dtr = _connection.ConsultaBD_DataTableReader(consulta)
        If dtr.Read Then
            ' A missing row or a DBNull value leaves the result at 0.
            If Not IsDBNull(dtr.Item("FacturacionSatisfaccion")) Then
                resultado = dtr.Item("FacturacionSatisfaccion")
            End If
        End If

        Return resultado
    End Function

End Class
