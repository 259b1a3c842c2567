Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    Private Sub ApplyFocusColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        FirstValueBox.GotFocus, Interval1Value1Box.GotFocus, Interval4Value7Box.GotFocus, FourthValueBox.GotFocus, _
        FifthValueBox2.GotFocus, FourthValueBox2.GotFocus, FifthValueBox.GotFocus, EighthValueBox.GotFocus, _
        Interval3Value6Box.GotFocus, Interval3Value5Box.GotFocus, EleventhValueBox.GotFocus, Interval3Value2Box.GotFocus, _
        Interval3Value1Box.GotFocus, FourteenthValueBox.GotFocus, FifteenthValueBox.GotFocus, Interval2Value5Box.GotFocus, _
        Interval2Value3Box.GotFocus, EighteenthValueBox.GotFocus, Interval2Value1Box.GotFocus, FirstBandField5.GotFocus, _
        FirstBandField4.GotFocus, FirstBandField3.GotFocus, FirstBandField2.GotFocus, FifthValueTextBox.GotFocus
        ' BackColor is set through late binding on sender, so this relies on Option Strict being
        ' off.
        sender.backcolor = App.AppState.ColoringHelper.ObtenerColor_Foco
    End Sub

    Private Sub NumericOnlyKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        Interval1Value1Box.KeyPress, Interval4Value7Box.KeyPress, FourthValueBox.KeyPress, FifthValueBox2.KeyPress, _
        FourthValueBox2.KeyPress, FifthValueBox.KeyPress, EighthValueBox.KeyPress, Interval3Value6Box.KeyPress, _
        Interval3Value5Box.KeyPress, EleventhValueBox.KeyPress, Interval3Value2Box.KeyPress, FourteenthValueBox.KeyPress, _
        FifteenthValueBox.KeyPress, Interval2Value5Box.KeyPress, Interval2Value3Box.KeyPress, EighteenthValueBox.KeyPress, _
        FirstBandField5.KeyPress, FirstBandField4.KeyPress, FirstBandField3.KeyPress, FirstBandField2.KeyPress, _
        FifthValueTextBox.KeyPress
        Dim Cp As New Utilidades.Comprobaciones

        ' The returned character replaces the typed one, so the key is filtered through
        ' Comprobaciones using the current decimal count.
        e.KeyChar = Cp.textoNumerico(e.KeyChar, sender, _decimalPlaces)
    End Sub

    Private Sub ApplyTextBoxColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        FirstValueBox.LostFocus, Interval1Value1Box.LostFocus, Interval4Value7Box.LostFocus, FourthValueBox.LostFocus, _
        FifthValueBox2.LostFocus, FourthValueBox2.LostFocus, FifthValueBox.LostFocus, EighthValueBox.LostFocus, _
        Interval3Value6Box.LostFocus, Interval3Value5Box.LostFocus, EleventhValueBox.LostFocus, Interval3Value2Box.LostFocus, _
        FourteenthValueBox.LostFocus, FifteenthValueBox.LostFocus, Interval2Value5Box.LostFocus, Interval2Value3Box.LostFocus, _
        EighteenthValueBox.LostFocus, FirstBandField5.LostFocus, FirstBandField4.LostFocus, FirstBandField3.LostFocus, _
        FirstBandField2.LostFocus, FifthValueTextBox.LostFocus
        sender.backcolor = App.AppState.ColoringHelper.ObtenercolorTextBox
    End Sub

    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Clearing the shared instance makes the next opening build a new window instead of
        ' reusing this closed one.
        _defaultInstance = Nothing
        Me.Close()
    End Sub

    Private Sub OpenDocument(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAyuda.Click
        ' The file name is the label text lowercased with spaces removed; "Bandas Ventas" opens
        ' "bandasventas.aodt". If no such file exists, the click does nothing.
        If System.IO.File.Exists(Application.StartupPath & "/Documentacion/" & LCase(Replace(DocumentLabel.Text, " ", "")) & ".aodt") = True Then
            Process.Start(Application.StartupPath & "/Documentacion/" & LCase(Replace(DocumentLabel.Text, " ", "")) & ".aodt")
        End If
    End Sub

    Private Sub OnAcceptClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Saving and closing happen only after validation passes; otherwise the window stays open
        ' with the entered values.
        If ValidateIntervals() = True Then
            GuardarComision()
            ' Same reset as cancel, done after saving so a fresh window reloads the stored values.
            _defaultInstance = Nothing
            Me.Close()
        End If
    End Sub

    Private Sub LoadIntervals()
        Dim consulta As String
        Dim tbReader As DataTableReader
        consulta = "SELECT * FROM intervalosComision WHERE codigo=" & _employee.codigo & ""
        tbReader = _dbConnection.ConsultaBD_DataTableReader(consulta)
        ' Each row read fills the next band, so the first row returned is band one; fewer than
        ' four rows leave the remaining boxes as they were, and rows after the fourth are ignored.
        If tbReader.Read Then
            ' Only the first row supplies Seguro0. Later rows start at Seguro1, and the fourth row
            ' starts at Seguro0Replace, so each band has fewer boxes than the one before.
            Interval1Value1Box.Text = tbReader.Item("Seguro0")
            FirstValueBox.Text = tbReader.Item("Seguro1")
            FifthValueTextBox.Text = tbReader.Item("Seguro0Replace")
            FirstBandField2.Text = tbReader.Item("Seguro1Replace")
            FirstBandField3.Text = tbReader.Item("Seguro0Raton")
            FirstBandField4.Text = tbReader.Item("Seguro1Raton")
            FirstBandField5.Text = tbReader.Item("Seguro0RD")
            ' Nesting means a band is only loaded when every earlier band also had a row.
            If tbReader.Read Then
                Interval2Value1Box.Text = tbReader.Item("Seguro1")
                EighteenthValueBox.Text = tbReader.Item("Seguro0Replace")
                Interval2Value3Box.Text = tbReader.Item("Seguro1Replace")
                Interval2Value5Box.Text = tbReader.Item("Seguro0Raton")
                FifteenthValueBox.Text = tbReader.Item("Seguro1Raton")
                FourteenthValueBox.Text = tbReader.Item("Seguro0RD")
                If tbReader.Read Then
                    Interval3Value1Box.Text = tbReader.Item("Seguro1")
                    Interval3Value2Box.Text = tbReader.Item("Seguro0Replace")
                    EleventhValueBox.Text = tbReader.Item("Seguro1Replace")
                    Interval3Value5Box.Text = tbReader.Item("Seguro0Raton")
                    Interval3Value6Box.Text = tbReader.Item("Seguro1Raton")
                    EighthValueBox.Text = tbReader.Item("Seguro0RD")
                    If tbReader.Read Then
                        FifthValueBox.Text = tbReader.Item("Seguro0Replace")
                        FourthValueBox2.Text = tbReader.Item("Seguro1Replace")
                        FifthValueBox2.Text = tbReader.Item("Seguro0Raton")
                        FourthValueBox.Text = tbReader.Item("Seguro1Raton")
                        Interval4Value7Box.Text = tbReader.Item("Seguro0RD")
                    End If
                End If
            End If
        End If
    End Sub

End Class
