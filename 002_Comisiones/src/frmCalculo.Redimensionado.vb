' Keeps the form's controls scaled when the window size changes by remembering the size before a
' change and passing the old and new dimensions to App.AppState.Resizer.CambiarTamaño. A drag
' begins in SaveFormSize, which records the starting size, and finishes in ApplyFormResize. A
' window-state change follows the same steps in ResizeOnWindowStateChange, but without a freshly
' recorded start. Both finishing handlers set the form back to the remembered size before the
' call, then store the size the form ends at, so the previous-size fields describe the last size
' the resizer handled.
Partial Class frmCalculo
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents ChartPanel As System.Windows.Forms.Panel
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton2 As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents PanelRight As System.Windows.Forms.Panel
    Friend WithEvents PanelFooter As System.Windows.Forms.Panel
    Friend WithEvents PanelSummary As System.Windows.Forms.Panel
    Friend WithEvents LabelStartCalendar As System.Windows.Forms.Label
    Friend WithEvents LabelEndCalendar As System.Windows.Forms.Label
    Friend WithEvents StartCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents EndCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents LabelStartDate As System.Windows.Forms.Label
    Friend WithEvents RateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AmountRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LabelRate As System.Windows.Forms.Label
    Friend WithEvents OverlayPanel As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents LabelCardDiscount As System.Windows.Forms.Label
    Friend WithEvents LabelStartDateValue As System.Windows.Forms.Label
    Friend WithEvents LabelNet As System.Windows.Forms.Label
    Friend WithEvents LabelEndDateValue As System.Windows.Forms.Label
    Friend WithEvents LabelBonus As System.Windows.Forms.Label
    Friend WithEvents GridCardDiscount As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Runs once when a drag starts; the stored values become the "before" size that
    ''' ApplyFormResize works from.
    ''' </summary>
    Private Sub SaveFormSize(sender As Object, e As System.EventArgs) Handles Me.ResizeBegin
        _previousWidth = Me.Width
        _previousHeight = Me.Height
    End Sub

    ''' <summary>
    ''' The current size is read first, then the form is set back to the stored size, so the resizer
    ''' gets the form at its old dimensions along with the target ones; for example, a drag from
    ''' 800x600 to 1000x750 passes 800, 600, 1000, 750. The last argument is a value from
    ''' App.NumericConstants compared with zero.
    ''' </summary>
    Private Sub ApplyFormResize(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Dim currentHeight As Double
        Dim currentWidth As Double = Me.Width
        currentHeight = Me.Height
        ' CInt rounds the stored Double values to whole pixels before they are assigned back to
        ' the form.
        Me.Width = CInt(_previousWidth)
        Me.Height = CInt(_previousHeight)
        App.AppState.Resizer.CambiarTamaño(Me, _previousWidth, _previousHeight, currentWidth, currentHeight, App.NumericConstants.GetValue(11392) <> 0)
        ' Stores whatever size the form has after the resizer ran, so the next change starts from
        ' there.
        _previousWidth = Me.Width
        _previousHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Resize fires for every size change, including during a drag, so the work is limited to one
    ''' window state read from App.NumericConstants; all other Resize events leave the stored size
    ''' untouched for ResizeEnd to use.
    ''' </summary>
    Private Sub ResizeOnWindowStateChange(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = App.NumericConstants.GetValue(11396) Then
            Dim currentHeight As Double
            Dim currentWidth As Double = Me.Width
            currentHeight = Me.Height
            Me.Width = CInt(_previousWidth)
            Me.Height = CInt(_previousHeight)
            ' Unlike the drag path, the "before" size here is whatever the fields last held, from
            ' the previous handled resize or from SaveFormSize.
            App.AppState.Resizer.CambiarTamaño(Me, _previousWidth, _previousHeight, currentWidth, currentHeight, App.NumericConstants.GetValue(11400) <> 0)
            _previousWidth = Me.Width
            _previousHeight = Me.Height
        End If
    End Sub

    Friend WithEvents LabelCardPercent As System.Windows.Forms.Label
    Friend WithEvents CardPercentBox As System.Windows.Forms.TextBox
    Friend WithEvents GridCommissions As System.Windows.Forms.DataGridView
    Friend WithEvents LabelEndDate As System.Windows.Forms.Label
    Friend WithEvents GridAutoDebit As System.Windows.Forms.DataGridView
    Friend WithEvents LabelAutoDebitPercent As System.Windows.Forms.Label
    Friend WithEvents AutoDebitPercentBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAutoDebit As System.Windows.Forms.Label
    Friend WithEvents GridAffinity As System.Windows.Forms.DataGridView
    Friend WithEvents LabelAffinityPercent As System.Windows.Forms.Label
    Friend WithEvents AffinityPercentBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAffinity As System.Windows.Forms.Label
    Friend WithEvents CommissionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelMinimum As System.Windows.Forms.Label
    Friend WithEvents SalesAmountBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelNotes As System.Windows.Forms.Label
    Friend WithEvents FourthTierBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelSeller As System.Windows.Forms.Label
    Friend WithEvents AccumulatedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelRegion As System.Windows.Forms.Label
    Friend WithEvents TextBoxRegion As System.Windows.Forms.TextBox
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
End Class
