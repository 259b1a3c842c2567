Partial Public Class frmConfXPorcentaje
    Inherits System.Windows.Forms.Form

    Private Sub ApplyPercentageOnClick(sender As Object, e As EventArgs) Handles txtPI.TextChanged
        ' AndAlso skips the comparison for blank or partial text that IsNumeric rejects, avoiding
        ' a conversion error.
        If IsNumeric(txtPI.Text) AndAlso txtPI.Text > 100 Then
            txtPI.Text = 100
        End If
    End Sub

    Private Sub HandleEmptyClick(sender As Object, e As EventArgs)

    End Sub

#Region "Variable de control"
#End Region

    Private Sub OnFormClosingReleaseInstance(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared instance lets the window be opened again.
        _activeInstance = Nothing
    End Sub
End Class
