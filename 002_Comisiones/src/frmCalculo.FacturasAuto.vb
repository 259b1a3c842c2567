' Loads an employee's automatic invoices within the two calendar selections into a grid and
' computes each row's commission from a percentage that depends on the running base of earlier
' rows. FillGrid adds to the form-level totals TotalCommission and GrandTotal without resetting
' them. IncrementProgress advances the load bar in fixed steps up to a cap, and
' ConvertDateSeparators rewrites slash-separated day/month/year dates with dashes.
Imports System.Text.RegularExpressions
Imports DataGridView = System.Windows.Forms.DataGridView

Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

#Region "variables privadas del formulario"
#End Region


#Region "métodos privados del formulario"
    ''' <summary>
    ''' The sql argument is appended verbatim as the ORDER BY clause. When marcada is true, rows are
    ''' also checked in MARCAR and painted with the focus colour.
    ''' </summary>
    Private Sub FillGrid(ByVal Dtg1 As DataGridView, ByVal marcada As Boolean, ByVal sql As String)
        Dim impcomision As String = "impcomision"
        Dim impcomision_origen As String = "impcomision_origen"
        Dim fecha As String = "fecha"
        Dim id_factura As String = "id_factura"
        Dim r As DataTableReader
        Dim total_comision As Double
        Dim porcentaje As Double
        Dim base_factura As Double

        If marcada Then
            ' The left join with "FACTURA_ID is null" keeps only invoices that have no match in
            ' Tmpfacturassueltas. The distinct clause collapses any duplicate rows the join
            ' produces.
            r = _connection.ConsultaBD_DataTableReader("select distinct tmpf.* " &
                                                      "FROM TmpFacturas_Auto tmpf " &
                                                      "Left Join Tmpfacturassueltas tmpfs On Tmpfs.factura_id = Tmpf.FACTURA_ID " &
                                                      "WHERE tmpf.fecha_factura>= " & Format(EndCalendar.SelectionEnd, _dateFormat) & " and tmpf.fecha_factura<=" & Format(StartCalendar.SelectionEnd, _dateFormat) &
                                                      " and tmpfs.FACTURA_ID is null and tmpf.EMPLEADO_ID=" & _employee.codigo & " order by " & sql)
        Else
            r = _connection.ConsultaBD_DataTableReader("select * from TmpFacturas_Auto where fecha_factura>= " & Format(EndCalendar.SelectionEnd, _dateFormat) &
                                                      " and fecha_factura<=" & Format(StartCalendar.SelectionEnd, _dateFormat) &
                                                      " and EMPLEADO_ID=" & _employee.codigo & " order by " & sql)
        End If

        ' Layout is suspended while rows are added and resumed after the loop, so the grid does
        ' not re-lay out once per row.
        Dtg1.SuspendLayout()
        base_factura = 0
        total_comision = 0
        porcentaje = 0

        While r.Read
            ' Both totals keep growing across calls. TotalCommission gets the raw amount and
            ' GrandTotal gets the computed commission.
            TotalCommission += r(impcomision)
            ' The percentage depends on base_factura, which holds only earlier rows. Changing the
            ' sort order therefore changes each row's rate.
            porcentaje = FindPercentage(base_factura, fecha)
            ' For example, impcomision 200 at 5 percent gives 10.
            total_comision = (r(impcomision) * (porcentaje / 100))
            GrandTotal += total_comision
            dtg1.Rows.Add()
            ' Each cell write targets the last row, which is the one just added.
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells("factura_id").Value = r("factura_id")
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells("fecha_factura").Value = CDate(r("fecha_factura")).ToShortDateString
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells(id_factura).Value = r("id_factura")
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells(impcomision_origen).Value = r(impcomision)
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells("ANTICIPADO").Value = total_comision
            dtg1.Rows.Item(dtg1.Rows.Count - 1).Cells("MARCAR").Value = marcada

            If marcada Then dtg1.Rows.Item(dtg1.Rows.Count - 1).DefaultCellStyle.BackColor = App.AppState.ColoringHelper.ObtenerColor_Foco

            ' This update comes after the row, so an invoice never counts toward its own base.
            base_factura += r(impcomision)
        End While

        dtg1.ResumeLayout()
    End Sub

    'incrementa la barra de progreso
    Private Sub IncrementProgress()
        Dim prog As Integer
        ' For example, with value 90, step 15 and top 100, prog becomes 100.
        prog = LoadProgress.Value + LISTBOX_INC_PBARRA
        If prog > LISTBOX_TOP_PBARRA Then prog = LISTBOX_TOP_PBARRA
        LoadProgress.Value = prog
    End Sub

    Private Function ConvertDateSeparators(ByVal fecha As String) As String
        Dim reg_es As String = "\b(0[1-9]|1[012])[- /.](0[1-9]|[12][0-9]|3[01])[- /.](19|20)\d\d\b"
        Dim reg_en As String = "(0[1-9]|[12][0-9]|3[01])[/](0[1-9]|1[012])[/](19|20)\d\d"
        Dim meses As New Dictionary(Of String, String) From {{"/01/", "-01-"}, {"/02/", "-02-"}, {"/03/", "-03-"}, {"/04/", "-04-"}, {"/05/", "-05-"}, {"/06/", "-06-"}, {"/07/", "-07-"}, {"/08/", "-08-"}, {"/09/", "-09-"}, {"/10/", "-10-"}, {"/11/", "-11-"}, {"/12/", "-12-"}}

        If String.IsNullOrWhiteSpace(fecha) Then
            Return fecha
        ElseIf Regex.IsMatch(fecha, reg_es, RegexOptions.IgnoreCase) Then
            Return fecha
        ElseIf Regex.IsMatch(fecha, reg_en, RegexOptions.IgnoreCase) Then
            Dim res = fecha
            ' Replacing "/MM/" turns "25/03/2021" into "25-03-2021".
            For Each m In meses
                res = Regex.Replace(res, Regex.Escape(m.Key), m.Value, RegexOptions.IgnoreCase)
            Next
            Return "" & fecha & "" & res & ""
        Else
            Return fecha
        End If
    End Function
#End Region

End Class
