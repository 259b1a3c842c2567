Imports System.Data
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    Private Sub CalculateButton_Click(sender As Object, e As EventArgs) Handles CalculateButton.Click
        CalculateButton.Visible = (App.NumericConstants.ReadInt32(15712) <> 0)
        CloseButton.Visible = (App.NumericConstants.ReadInt32(15716) <> 0)
        ClearButton.Visible = (App.NumericConstants.ReadInt32(15720) <> 0)
        CommissionBox.ReadOnly = (App.NumericConstants.ReadInt32(15724) <> 0)
        CommissionBox.Focus()

    End Sub

    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        CalculateButton.Visible = (App.NumericConstants.ReadInt32(15728) <> 0)
        CloseButton.Visible = (App.NumericConstants.ReadInt32(15732) <> 0)
        ClearButton.Visible = (App.NumericConstants.ReadInt32(15736) <> 0)
        CommissionBox.ReadOnly = (App.NumericConstants.ReadInt32(15740) <> 0)
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        If CommissionBox.Text.Length = App.NumericConstants.ReadInt32(15744) Then
            CommissionBox.Text = FormatNumber(App.NumericConstants.ReadInt32(15748), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15752), TriState), CType(App.NumericConstants.ReadInt32(15756), TriState), CType(App.NumericConstants.ReadInt32(15760), TriState))
        Else
            CommissionBox.Text = FormatNumber(CDbl(CommissionBox.Text), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15752), TriState), CType(App.NumericConstants.ReadInt32(15756), TriState), CType(App.NumericConstants.ReadInt32(15760), TriState))
        End If

        Dim consultaSQL As String = App.StringTable.ReadInternedString(26958) & Replace(_employee.codigo, "'", "''")

        Dim Lector As DataTableReader = _connection.ConsultaBD_DataTableReader(consultaSQL)

        If Lector.Read Then
            _connection.Update_BD_Local(App.StringTable.ReadInternedString(78478), App.StringTable.ReadInternedString(78493) & CommissionBox.Text.Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & App.StringTable.ReadInternedString(78516), _auditUser, _isLoaded, App.StringTable.ReadInternedString(78519) & Replace(_employee.codigo, "'", "''"), App.NumericConstants.ReadInt32(15764) <> 0, "", "", "", App.NumericConstants.ReadInt32(15768))
        Else
            Dim SqlInsert As String = App.StringTable.ReadInternedString(78548) & Replace(_employee.codigo, "'", "''") & App.StringTable.ReadInternedString(78516)
            SqlInsert = SqlInsert & App.StringTable.ReadInternedString(78493) & CStr(CDbl(IIf(CommissionBox.Text.Length = App.NumericConstants.ReadInt32(15772), App.StringTable.ReadInternedString(22545), CommissionBox.Text))).Replace(App.StringTable.ReadInternedString(29204), App.StringTable.ReadInternedString(16024)) & App.StringTable.ReadInternedString(78516)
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

        BaseAmountBox.Text = CommissionBox.Text
        ClearButton_Click(sender, e)
    End Sub

    Private Sub CommissionBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommissionBox.GotFocus
        CommissionBox.BackColor = App.AppState.ColoringHelper.ObtenerColor_Foco
        CommissionBox.SelectAll()
    End Sub

    Private Sub CommissionBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CommissionBox.KeyPress
        Dim Comprobaciones As New Utilidades.Comprobaciones()
        e.KeyChar = Comprobaciones.textoNumerico(e.KeyChar, sender, _decimalPlaces)
    End Sub

    Private Sub CommissionBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommissionBox.LostFocus
        CommissionBox.BackColor = App.AppState.ColoringHelper.ObtenercolorTextBox
    End Sub

    Private Sub AmountTextBox_TextChanged(sender As Object, e As EventArgs) Handles AmountTextBox.TextChanged
        NameBox.Text = AmountTextBox.Text
        If NameBox.Text.Length > App.NumericConstants.ReadInt32(15780) And BaseAmountBox.Text.Length > App.NumericConstants.ReadInt32(15784) Then
            QuantityBox.Text = FormatNumber(CDbl(BaseAmountBox.Text) + CDbl(NameBox.Text), _decimalPlaces, CType(App.NumericConstants.ReadInt32(15788), TriState), CType(App.NumericConstants.ReadInt32(15792), TriState), CType(App.NumericConstants.ReadInt32(15796), TriState))
        End If

    End Sub

End Class
