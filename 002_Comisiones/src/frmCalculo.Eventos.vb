' Event handlers for the calculation form. A wait dialog is shown over the chart panel before a
' report window opens, and a help file opens only if it exists. Several input boxes copy their
' text into target boxes, and the form stores a default instance when it closes. A nested comparer
' orders grid rows by the date in their third cell.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports App
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    'Permite que solo un formulario sea instanciado


    Private Sub ShowChartReport(ByVal rpt As String)
        ' The position is in screen coordinates: the form's origin plus the panel offsets plus a
        ' resource padding, so the wait dialog lands just inside the chart panel's corner.
        Dim posReporte As Point = New Point(Me.Left + ChartPanel.Left + My.Resources.Cons_Sep_Pixel, _
                                            Me.Top + PanelTop.Top + ChartPanel.Top + My.Resources.Cons_Sep_Pixel)
        Dim frmGrf As frmGrafico
        Dim frmEsp As New frmEspera(AppState.MainConnection, posReporte, ChartPanel.Size, AppState.ColoringHelper, AppState.Resizer, AppState.Language)
        ' ShowDialog blocks until the wait form closes, so the report window is built only
        ' afterwards; a form shown modally is not disposed on close, hence the explicit Dispose.
        frmEsp.ShowDialog()
        frmEsp.Dispose()
        frmGrf = New frmGrafico
        ' The report is picked by its embedded resource name, so the string must match the
        ' resource's full name in the assembly.
        frmGrf.ReportViewer1.LocalReport.ReportEmbeddedResource = rpt
        frmGrf.Show()
    End Sub

    ''' <summary>
    ''' El listado que aparece tras el cálculo abre el informe sobre el panel de resultados.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        ShowChartReport("Stock.Report1.rdlc")
    End Sub


    Private Sub OpenHelpFile(sender As Object, e As EventArgs) Handles lbl_manual.Click
        ' If the manual is missing, the click does nothing; Process.Start opens the file with its
        ' associated program.
        If File.Exists(Application.StartupPath & My.Resources.calArchManual) Then
            System.Diagnostics.Process.Start(Application.StartupPath & My.Resources.calArchManual)
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke copies the whole source text, so the target always mirrors its source; the
    ''' other TextChanged handlers below follow the same pattern.
    ''' </summary>
    Private Sub FourthSourceBox_TextChanged(sender As Object, e As EventArgs) Handles FourthSourceBox.TextChanged
        FourthTargetBox.Text = FourthSourceBox.Text
    End Sub

    Private Sub BaseAmountBox2_TextChanged(sender As Object, e As EventArgs) Handles BaseAmountBox2.TextChanged
        TextBoxThird.Text = BaseAmountBox2.Text
    End Sub

    Private Sub SalesAmountBox_TextChanged(sender As Object, e As EventArgs) Handles SalesAmountBox.TextChanged
        SecondTargetBox.Text = SalesAmountBox.Text
    End Sub

    Private Sub CommissionTextBox_TextChanged(sender As Object, e As EventArgs) Handles CommissionTextBox.TextChanged
        FirstTargetBox.Text = CommissionTextBox.Text
    End Sub

    Private Sub HandleUnusedEvent(sender As Object, e As EventArgs) Handles UnusedTextBox.TextChanged
    End Sub

    Private Sub AffinityCreditedBox_TextChanged(sender As Object, e As EventArgs) Handles AffinityCreditedBox.TextChanged
        SixthTargetBox.Text = AffinityCreditedBox.Text
    End Sub

    Private Sub AffinityDebitedBox_TextChanged(sender As Object, e As EventArgs) Handles AffinityDebitedBox.TextChanged
        FifthTargetBox.Text = AffinityDebitedBox.Text
    End Sub

    Private Sub SaveInstanceOnClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Copies CalculoFormSlot.Value into the shared _defaultInstance field as the form closes.
        frmCalculo._defaultInstance = CalculoFormSlot.Value
    End Sub

    ''' <summary>
    ''' Orders DataGridViewRow objects by the value in cell index 2, converted to Date, in the
    ''' direction given to the constructor.
    ''' </summary>
    Public Class RowComparer
        Implements IComparer

        Private _sortDirection As System.Windows.Forms.SortOrder
        Public Sub New(ByVal sortOrder As System.Windows.Forms.SortOrder)
            _sortDirection = sortOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements IComparer.Compare
            Dim DataGridViewRow1 As DataGridViewRow =
            CType(x, DataGridViewRow)

            Dim DataGridViewRow2 As DataGridViewRow =
            CType(y, DataGridViewRow)

            Dim CompareResult As Integer
            ' A cell value that cannot convert to Date makes CType throw during the sort.
            Dim date1 As Date = CType(DataGridViewRow1.Cells(2).Value, Date)
            Dim date2 As Date = CType(DataGridViewRow2.Cells(2).Value, Date)
            CompareResult = date1.CompareTo(date2)

            If _sortDirection = System.Windows.Forms.SortOrder.Descending Then
                ' Negation reverses the order: if date1 is later, CompareTo gives 1 and descending
                ' turns it into -1, so later dates come first.
                CompareResult = 0 - CompareResult
            End If

            Return CompareResult

        End Function
    End Class

End Class
