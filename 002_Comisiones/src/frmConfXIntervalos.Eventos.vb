' Loads, edits and saves an employee's commission intervals: a base salary, limits for the first
' three intervals and five percentages for each of four intervals. The focus handlers swap the
' background colour of the input boxes, and key presses in the listed boxes pass through a numeric
' checker that uses _decimalPlaces. LoadIntervals fills the boxes from the intervalosComision rows
' for _employee's codigo. The save button writes and closes only after ValidateIntervals passes.
' Both closing paths clear _defaultInstance first.
Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    Private Sub ApplyFocusColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Interval1LimitBox.GotFocus, BaseSalaryBox.GotFocus, Interval4Percent5Box.GotFocus, Interval4Percent4Box.GotFocus, _
        Interval4Percent3Box.GotFocus, Interval4Percent2Box.GotFocus, Interval4Percent1Box.GotFocus, Interval3Percent5Box.GotFocus, _
        Interval3Percent4Box.GotFocus, Interval3Percent3Box.GotFocus, Interval3Percent2Box.GotFocus, Interval3Percent1Box.GotFocus, _
        Interval3LimitBox.GotFocus, Interval2Percent5Box.GotFocus, Interval2Percent4Box.GotFocus, Interval2Percent3Box.GotFocus, _
        Interval2Percent2Box.GotFocus, Interval2Percent1Box.GotFocus, Interval2LimitBox.GotFocus, Interval1Percent5Box.GotFocus, _
        Interval1Percent4Box.GotFocus, Interval1Percent3Box.GotFocus, Interval1Percent2Box.GotFocus, Interval1Percent1Box.GotFocus
        ' Setting backcolor on the untyped sender relies on late binding, which lets one handler
        ' serve every listed box.
        sender.backcolor = App.AppState.ColoringHelper.ObtenerColor_Foco
    End Sub

    Private Sub NumericOnlyKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        BaseSalaryBox.KeyPress, Interval4Percent5Box.KeyPress, Interval4Percent4Box.KeyPress, Interval4Percent3Box.KeyPress, _
        Interval4Percent2Box.KeyPress, Interval4Percent1Box.KeyPress, Interval3Percent5Box.KeyPress, Interval3Percent4Box.KeyPress, _
        Interval3Percent3Box.KeyPress, Interval3Percent2Box.KeyPress, Interval3Percent1Box.KeyPress, Interval2Percent5Box.KeyPress, _
        Interval2Percent4Box.KeyPress, Interval2Percent3Box.KeyPress, Interval2Percent2Box.KeyPress, Interval2Percent1Box.KeyPress, _
        Interval1Percent5Box.KeyPress, Interval1Percent4Box.KeyPress, Interval1Percent3Box.KeyPress, Interval1Percent2Box.KeyPress, _
        Interval1Percent1Box.KeyPress
        Dim Cp As New Utilidades.Comprobaciones

        ' The character returned by textoNumerico replaces the typed key, so the checker decides
        ' what reaches the box; it also receives the box itself and _decimalPlaces.
        e.KeyChar = Cp.textoNumerico(e.KeyChar, sender, _decimalPlaces)
    End Sub

    Private Sub ApplyTextBoxColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Interval1LimitBox.LostFocus, BaseSalaryBox.LostFocus, Interval4Percent5Box.LostFocus, Interval4Percent4Box.LostFocus, _
        Interval4Percent3Box.LostFocus, Interval4Percent2Box.LostFocus, Interval4Percent1Box.LostFocus, Interval3Percent5Box.LostFocus, _
        Interval3Percent4Box.LostFocus, Interval3Percent3Box.LostFocus, Interval3Percent2Box.LostFocus, Interval3Percent1Box.LostFocus, _
        Interval2Percent5Box.LostFocus, Interval2Percent4Box.LostFocus, Interval2Percent3Box.LostFocus, Interval2Percent2Box.LostFocus, _
        Interval2Percent1Box.LostFocus, Interval1Percent5Box.LostFocus, Interval1Percent4Box.LostFocus, Interval1Percent3Box.LostFocus, _
        Interval1Percent2Box.LostFocus, Interval1Percent1Box.LostFocus
        ' Restores the normal text box colour on leaving a box, undoing ApplyFocusColor.
        sender.backcolor = App.AppState.ColoringHelper.ObtenercolorTextBox
    End Sub

    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Clears the stored form instance before closing; OnAcceptClick does the same after
        ' saving.
        _defaultInstance = Nothing
        Me.Close()
    End Sub

    Private Sub OpenDocument(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAyuda.Click
        ' The help file name is built from DocumentLabel with spaces removed and lowercased, so a
        ' label "Config Intervalos" looks for configintervalos.aodt in the Documentacion folder
        ' beside the executable. If that file is absent, the click does nothing; otherwise
        ' Process.Start opens it with its associated program.
        If System.IO.File.Exists(Application.StartupPath & "/Documentacion/" & LCase(Replace(DocumentLabel.Text, " ", "")) & ".aodt") = True Then
            Process.Start(Application.StartupPath & "/Documentacion/" & LCase(Replace(DocumentLabel.Text, " ", "")) & ".aodt")
        End If
    End Sub

    Private Sub OnAcceptClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' When ValidateIntervals returns False, nothing is saved and the form stays open with the
        ' entered values.
        If ValidateIntervals() = True Then
            GuardarComision()
            _defaultInstance = Nothing
            Me.Close()
        End If
    End Sub

    Private Sub LoadIntervals()
        Dim consulta As String
        Dim tbReader As DataTableReader
        ' The query has no ORDER BY, so rows map to intervals in whatever order the database
        ' returns them.
        consulta = "SELECT * FROM intervalosComision WHERE codigo=" & _employee.codigo & ""
        tbReader = _dbConnection.ConsultaBD_DataTableReader(consulta)
        ' The first row supplies the base salary (Seguro0) and the first limit (Seguro1). Each
        ' later row fills the next interval only if every earlier Read succeeded. With two rows,
        ' for example, the boxes for intervals 3 and 4 keep their existing text.
        If tbReader.Read Then
            BaseSalaryBox.Text = tbReader.Item("Seguro0")
            Interval1LimitBox.Text = tbReader.Item("Seguro1")
            Interval1Percent1Box.Text = tbReader.Item("Seguro0Replace")
            Interval1Percent2Box.Text = tbReader.Item("Seguro1Replace")
            Interval1Percent3Box.Text = tbReader.Item("Seguro0Raton")
            Interval1Percent4Box.Text = tbReader.Item("Seguro1Raton")
            Interval1Percent5Box.Text = tbReader.Item("Seguro0RD")
            If tbReader.Read Then
                Interval2LimitBox.Text = tbReader.Item("Seguro1")
                Interval2Percent1Box.Text = tbReader.Item("Seguro0Replace")
                Interval2Percent2Box.Text = tbReader.Item("Seguro1Replace")
                Interval2Percent3Box.Text = tbReader.Item("Seguro0Raton")
                Interval2Percent4Box.Text = tbReader.Item("Seguro1Raton")
                Interval2Percent5Box.Text = tbReader.Item("Seguro0RD")
                If tbReader.Read Then
                    Interval3LimitBox.Text = tbReader.Item("Seguro1")
                    Interval3Percent1Box.Text = tbReader.Item("Seguro0Replace")
                    Interval3Percent2Box.Text = tbReader.Item("Seguro1Replace")
                    Interval3Percent3Box.Text = tbReader.Item("Seguro0Raton")
                    Interval3Percent4Box.Text = tbReader.Item("Seguro1Raton")
                    Interval3Percent5Box.Text = tbReader.Item("Seguro0RD")
                    If tbReader.Read Then
                        ' The fourth row sets only percentages because the form has no fourth
                        ' limit box, so that row's Seguro1 is never read.
                        Interval4Percent1Box.Text = tbReader.Item("Seguro0Replace")
                        Interval4Percent2Box.Text = tbReader.Item("Seguro1Replace")
                        Interval4Percent3Box.Text = tbReader.Item("Seguro0Raton")
                        Interval4Percent4Box.Text = tbReader.Item("Seguro1Raton")
                        Interval4Percent5Box.Text = tbReader.Item("Seguro0RD")
                    End If
                End If
            End If
        End If
    End Sub

End Class
