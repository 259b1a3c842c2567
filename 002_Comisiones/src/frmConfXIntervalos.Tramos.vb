Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    'VALIDAR VALORES
    Private Function ValidateIntervals() As Boolean
        ' Checks that the three tier thresholds never go down: the first must be at most the
        ' second, and the second at most the third. An empty box counts as 0, and the text in a
        ' filled box must be numeric for CDbl.
        Dim valor1 As Double = 0.0, valor2 As Double = 0.0, valor3 As Double = 0.0

        If FirstValueBox.Text.Length > 0 Then
            valor1 = CDbl(FirstValueBox.Text)
        End If

        If Interval2Value1Box.Text.Length > 0 Then
            valor2 = CDbl(Interval2Value1Box.Text)
        End If

        If Interval3Value1Box.Text.Length > 0 Then
            valor3 = CDbl(Interval3Value1Box.Text)
        End If

        ValidateIntervals = False
        ' All three at zero means no tiers are set, and that is accepted.
        If valor1 = 0 And valor2 = 0 And valor3 = 0 Then
            ValidateIntervals = True
        ElseIf valor2 >= valor1 Then

            ' For example, 100, 200, 150 fails here: the message shows 200 and focus moves to the
            ' third tier.
            If valor3 >= valor2 Then
                ValidateIntervals = True
            Else
                MsgBox("NO SE PODE ASIGNAR UN VALOR MENOR AL ANTERIOR. ES " & CStr(valor2), MsgBoxStyle.Critical, "ERROR")

                Interval3Value1Box.Focus()
            End If
        Else
            MsgBox("NO SE PUEDE ASIGNAR UN VALOR MENOR AL ANTERIOR. ES " & CStr(valor1), MsgBoxStyle.Critical, "ERROR")
            ' Focus goes to the tier that broke the order, so the user can correct it there.
            Interval2Value1Box.Focus()
        End If
    End Function

    ''' <summary>
    ''' Sets every field of tier 1, 2 or 3 to "0". Any other number changes nothing.
    ''' </summary>
    Private Sub ResetRowFields(ByVal Limpiartxt As Integer)

        Select Case Limpiartxt
            Case 1
                FirstValueBox.Text = "0"
                ' The labels copy the box's new "0" so they show the same value as the box.
                CaptionLabel.Text = FirstValueBox.Text
                CaptionLabel8.Text = FirstValueBox.Text
                FifthValueTextBox.Text = "0"
                FirstBandField2.Text = "0"
                FirstBandField3.Text = "0"
                FirstBandField4.Text = "0"
                FirstBandField5.Text = "0"

            Case 2
                Interval2Value1Box.Text = "0"
                LabelSource.Text = Interval2Value1Box.Text
                CaptionLabel6.Text = Interval2Value1Box.Text
                EighteenthValueBox.Text = "0"
                Interval2Value3Box.Text = "0"
                Interval2Value5Box.Text = "0"
                FifteenthValueBox.Text = "0"
                FourteenthValueBox.Text = "0"

            Case 3
                Interval3Value1Box.Text = "0"
                LabelNotes.Text = Interval3Value1Box.Text
                AmountLabel.Text = Interval3Value1Box.Text
                Interval3Value2Box.Text = "0"
                EleventhValueBox.Text = "0"
                Interval3Value5Box.Text = "0"
                Interval3Value6Box.Text = "0"
                EighthValueBox.Text = "0"
        End Select

    End Sub

    Private Sub HandleRowUpdate(ByVal sender As Object, ByVal e As EventArgs) Handles Interval4Value7Box.TextChanged, FourthValueBox.TextChanged, FifthValueBox2.TextChanged, FourthValueBox2.TextChanged, FifthValueBox.TextChanged, EighthValueBox.TextChanged, Interval3Value6Box.TextChanged, Interval3Value5Box.TextChanged, EleventhValueBox.TextChanged, Interval3Value2Box.TextChanged, FourteenthValueBox.TextChanged, FifteenthValueBox.TextChanged, Interval2Value5Box.TextChanged, Interval2Value3Box.TextChanged, EighteenthValueBox.TextChanged, FirstBandField5.TextChanged, FirstBandField4.TextChanged, FirstBandField3.TextChanged, FirstBandField2.TextChanged, FifthValueTextBox.TextChanged
        If sender.Text.Length > 0 AndAlso IsNumeric(sender.Text) Then
            ' A value over 100 is cut to its first two characters. For example, "150" becomes "15"
            ' and "100.5" becomes "10".
            If CDbl(sender.Text) > 100 Then
                ' Setting Text raises TextChanged again, and the shorter value then passes this
                ' check.
                sender.Text = sender.Text.Substring(0, 2)
                ' This puts the caret back at the end, since setting Text moves it.
                sender.SelectionStart = sender.Text.Length
            End If
        End If
    End Sub

    Private Sub HandleLoad(ByVal sender As Object, ByVal e As EventArgs) Handles IntervalTextBox.TextChanged
    End Sub

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' This clears the shared instance so that a closed form is not reused through it.
        _defaultInstance = Nothing
    End Sub

End Class
