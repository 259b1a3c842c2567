' Checks and resets the interval rows of a form where each interval has an upper limit box and
' five percentage boxes. ValidateIntervals reads the three limits as doubles and requires each to
' be no lower than the one before, unless all three are zero. On failure it shows an error message
' and moves focus to the box that broke the order. ResetRowFields zeroes one row and pushes that
' zero into the row's "to" label and the next row's "from" label. Percentage boxes in all four
' rows are cut back when they go over 100, and closing the form clears the shared _defaultInstance
' field.
Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    'VALIDAR VALORES
    Private Function ValidateIntervals() As Boolean
        ' A blank limit box counts as zero.
        Dim valor1 As Double = 0.0, valor2 As Double = 0.0, valor3 As Double = 0.0

        If Interval1LimitBox.Text.Length > 0 Then
            valor1 = CDbl(Interval1LimitBox.Text)
        End If

        If Interval2LimitBox.Text.Length > 0 Then
            valor2 = CDbl(Interval2LimitBox.Text)
        End If

        If Interval3LimitBox.Text.Length > 0 Then
            valor3 = CDbl(Interval3LimitBox.Text)
        End If

        ValidateIntervals = False
        ' Three zero limits are accepted as valid. Equal neighbouring limits also pass, because
        ' the checks use >=.
        If valor1 = 0 And valor2 = 0 And valor3 = 0 Then
            ValidateIntervals = True
        ElseIf valor2 >= valor1 Then

            ' For example, limits 100, 200 and 150 fail here, and the message quotes 200.
            If valor3 >= valor2 Then
                ValidateIntervals = True
            Else
                MsgBox("NO SE PODE ASIGNAR UN VALOR MENOR AL ANTERIOR. ES " & CStr(valor2), MsgBoxStyle.Critical, "ERROR")

                Interval3LimitBox.Focus()
            End If
        Else
            MsgBox("NO SE PUEDE ASIGNAR UN VALOR MENOR AL ANTERIOR. ES " & CStr(valor1), MsgBoxStyle.Critical, "ERROR")
            Interval2LimitBox.Focus()
        End If
    End Function

    ''' <summary>
    ''' The argument picks row 1, 2 or 3. Any other value changes nothing.
    ''' </summary>
    Private Sub ResetRowFields(ByVal Limpiartxt As Integer)

        Select Case Limpiartxt
            Case 1
                Interval1LimitBox.Text = "0"
                ' The labels copy the box only after it is set, so they show "0" as well.
                Interval1ToLabel.Text = Interval1LimitBox.Text
                Interval2FromLabel.Text = Interval1LimitBox.Text
                Interval1Percent1Box.Text = "0"
                Interval1Percent2Box.Text = "0"
                Interval1Percent3Box.Text = "0"
                Interval1Percent4Box.Text = "0"
                Interval1Percent5Box.Text = "0"

            Case 2
                Interval2LimitBox.Text = "0"
                Interval2ToLabel.Text = Interval2LimitBox.Text
                Interval3FromLabel.Text = Interval2LimitBox.Text
                Interval2Percent1Box.Text = "0"
                Interval2Percent2Box.Text = "0"
                Interval2Percent3Box.Text = "0"
                Interval2Percent4Box.Text = "0"
                Interval2Percent5Box.Text = "0"

            Case 3
                Interval3LimitBox.Text = "0"
                Interval3ToLabel.Text = Interval3LimitBox.Text
                Interval4FromLabel.Text = Interval3LimitBox.Text
                Interval3Percent1Box.Text = "0"
                Interval3Percent2Box.Text = "0"
                Interval3Percent3Box.Text = "0"
                Interval3Percent4Box.Text = "0"
                Interval3Percent5Box.Text = "0"
        End Select

    End Sub

    Private Sub TrimPercentageOver100(ByVal sender As Object, ByVal e As EventArgs) Handles Interval4Percent5Box.TextChanged, Interval4Percent4Box.TextChanged, Interval4Percent3Box.TextChanged, Interval4Percent2Box.TextChanged, Interval4Percent1Box.TextChanged, Interval3Percent5Box.TextChanged, Interval3Percent4Box.TextChanged, Interval3Percent3Box.TextChanged, Interval3Percent2Box.TextChanged, Interval3Percent1Box.TextChanged, Interval2Percent5Box.TextChanged, Interval2Percent4Box.TextChanged, Interval2Percent3Box.TextChanged, Interval2Percent2Box.TextChanged, Interval2Percent1Box.TextChanged, Interval1Percent5Box.TextChanged, Interval1Percent4Box.TextChanged, Interval1Percent3Box.TextChanged, Interval1Percent2Box.TextChanged, Interval1Percent1Box.TextChanged
        ' sender is late-bound, so Text and SelectionStart are resolved at run time on whichever
        ' percentage box raised the event.
        If sender.Text.Length > 0 AndAlso IsNumeric(sender.Text) Then
            If CDbl(sender.Text) > 100 Then
                ' This keeps only the first two characters, so "150" becomes "15" and "100.5"
                ' becomes "10". Setting Text raises TextChanged again, but the shortened value is
                ' at most 99, so the handler stops there.
                sender.Text = sender.Text.Substring(0, 2)
                ' This puts the caret back at the end, because assigning Text moves it.
                sender.SelectionStart = sender.Text.Length
            End If
        End If
    End Sub

    Private Sub IntervalTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles IntervalTextBox.TextChanged
    End Sub

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        _defaultInstance = Nothing
    End Sub

End Class
