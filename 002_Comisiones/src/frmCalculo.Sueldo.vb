Imports System.Data
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each flag comes from NumericConstants, and any nonzero value shows the button or makes the
    ''' box read-only. Focus then moves to BaseSalaryBox, whose GotFocus handler recolours it and
    ''' selects its text.
    ''' </summary>
    Private Sub EditSalaryButton_Click(sender As Object, e As EventArgs) Handles EditSalaryButton.Click
        EditSalaryButton.Visible = (App.NumericConstants.ReadInt32(15712) <> 0)
        AcceptSalaryButton.Visible = (App.NumericConstants.ReadInt32(15716) <> 0)
        CancelSalaryButton.Visible = (App.NumericConstants.ReadInt32(15720) <> 0)
        BaseSalaryBox.ReadOnly = (App.NumericConstants.ReadInt32(15724) <> 0)
        BaseSalaryBox.Focus()

    End Sub

    ''' <summary>
    ''' Also called at the end of AcceptSalaryButton_Click to put the buttons and the box back in
    ''' their resting state. It does not restore the box's earlier text.
    ''' </summary>
    Private Sub CancelSalaryButton_Click(sender As Object, e As EventArgs) Handles CancelSalaryButton.Click
        EditSalaryButton.Visible = (App.NumericConstants.ReadInt32(15728) <> 0)
        AcceptSalaryButton.Visible = (App.NumericConstants.ReadInt32(15732) <> 0)
        CancelSalaryButton.Visible = (App.NumericConstants.ReadInt32(15736) <> 0)
        BaseSalaryBox.ReadOnly = (App.NumericConstants.ReadInt32(15740) <> 0)
    End Sub

    ''' <summary>
    ''' Normalises the salary text, then updates the employee's row if the lookup finds one, or
    ''' inserts a row if it does not. CloseOnAcceptSalary handles this same Click event and closes
    ''' the form.
    ''' </summary>
    Private Sub AcceptSalaryButton_Click(sender As Object, e As EventArgs) Handles AcceptSalaryButton.Click
        ' Text whose length equals the constant is replaced by a formatted constant. Any other
        ' text is parsed with CDbl and reformatted to _decimalPlaces.
        If BaseSalaryBox.Text.Length = App.NumericConstants.ReadInt32(15744) Then
            BaseSalaryBox.Text = FormatNumber(App.NumericConstants.ReadInt32(15748), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15752), TriState), CType(App.NumericConstants.ReadInt32(15756), TriState), CType(App.NumericConstants.ReadInt32(15760), TriState))
        Else
            BaseSalaryBox.Text = FormatNumber(CDbl(BaseSalaryBox.Text), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15752), TriState), CType(App.NumericConstants.ReadInt32(15756), TriState), CType(App.NumericConstants.ReadInt32(15760), TriState))
        End If

        ' Single quotes in the employee code are doubled, so the code stays inside its SQL string
        ' literal.
        Dim consultaSQL As String = App.StringTable.ReadInternedString(26958) & Replace(_employee.codigo, "'", "''")

        Dim Lector As DataTableReader = _connection.ConsultaBD_DataTableReader(consultaSQL)

        ' Only whether a row exists decides the branch. None of its columns are read.
        If Lector.Read Then
            ' Before the formatted salary text goes into the statement, one string inside it is
            ' replaced by another.
            _connection.Update_BD_Local(App.StringTable.ReadInternedString(78478), App.StringTable.ReadInternedString(78493) & BaseSalaryBox.Text.Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & App.StringTable.ReadInternedString(78516), _auditUser, _isLoaded, App.StringTable.ReadInternedString(78519) & Replace(_employee.codigo, "'", "''"), App.NumericConstants.ReadInt32(15764) <> 0, "", "", "", App.NumericConstants.ReadInt32(15768))
        Else
            Dim SqlInsert As String = App.StringTable.ReadInternedString(78548) & Replace(_employee.codigo, "'", "''") & App.StringTable.ReadInternedString(78516)
            ' This branch passes the salary through CDbl and then CStr, so the inserted value does
            ' not carry the formatting FormatNumber added.
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78493) & CStr(CDbl(IIf(BaseSalaryBox.Text.Length = App.NumericConstants.ReadInt32(15772), App.StringTable.ReadInternedString(22545), BaseSalaryBox.Text))).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & App.StringTable.ReadInternedString(78516)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78573)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78612)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78651)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78688)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78727)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78760)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78781)
            _connection.Insert_BD_Local(App.StringTable.ReadInternedString(78478), SqlInsert, _auditUser, App.NumericConstants.ReadInt32(15776) <> 0, "")
        End If
        Lector.Close()

        ' SalaryBox takes the formatted text. CalculateTotals and TotalCommissionsBox_TextChanged
        ' later read it back with CDbl.
        SalaryBox.Text = BaseSalaryBox.Text
        CancelSalaryButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Selecting all the text means the first keystroke replaces the whole value.
    ''' </summary>
    Private Sub BaseSalaryBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaseSalaryBox.GotFocus
        BaseSalaryBox.BackColor = App.AppState.ColoringHelper.ObtenerColor_Foco
        BaseSalaryBox.SelectAll()
    End Sub

    Private Sub BaseSalaryBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BaseSalaryBox.KeyPress
        Dim Comprobaciones As New Utilidades.Comprobaciones()
        ' The character returned by textoNumerico replaces the typed one, using the same decimal
        ' places as the formatting above.
        e.KeyChar = Comprobaciones.textoNumerico(e.KeyChar, sender, _decimalPlaces)
    End Sub

    Private Sub BaseSalaryBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaseSalaryBox.LostFocus
        ' Undoes the focus colour set in BaseSalaryBox_GotFocus.
        BaseSalaryBox.BackColor = App.AppState.ColoringHelper.ObtenercolorTextBox
    End Sub

    Private Sub TotalCommissionsBox_TextChanged(sender As Object, e As EventArgs) Handles TotalCommissionsBox.TextChanged
        CommissionsSumBox.Text = TotalCommissionsBox.Text
        ' The total is recomputed only when both boxes are longer than the constants. Otherwise
        ' TotalPayBox keeps its previous text.
        If CommissionsSumBox.Text.Length > App.NumericConstants.ReadInt32(15780) And SalaryBox.Text.Length > App.NumericConstants.ReadInt32(15784) Then
            TotalPayBox.Text = FormatNumber(CDbl(SalaryBox.Text) + CDbl(CommissionsSumBox.Text), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15788), TriState), CType(App.NumericConstants.ReadInt32(15792), TriState), CType(App.NumericConstants.ReadInt32(15796), TriState))
        End If

    End Sub

End Class
