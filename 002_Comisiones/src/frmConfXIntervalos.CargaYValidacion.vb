' Loads two settings from the database and keeps the interval rows of this form consistent while
' the user edits them. UpdateControlVisibility sets the Visible property of the per-interval
' percentage labels, boxes and sign labels from stored flags, choosing which groups to set by the
' connected database's name. CargarDatosMigracion and CargarDatosIniciales each run one query and
' store a flag, an audit user and a decimal-place count in form fields that the rest of the class
' reads. The TextChanged handlers copy each interval's limit into that row's end caption and the
' next row's start caption, and the LostFocus handlers reject a limit that does not exceed the
' previous one.
Imports Utilidades.Captura
Imports Utilidades
Imports System.Data.SqlClient
Imports App

Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

#Region "Carga de datos"

#Region "Funciones y procedimientos"

    ''' <summary>
    ''' The two If blocks are independent, so a database name can satisfy both and have both groups
    ''' of controls set. Each control reads its own stored flag, so changing one control's
    ''' visibility means changing its own entry.
    ''' </summary>
    Private Sub UpdateControlVisibility()
        ' The first check matches substrings of the database name, while the second block below
        ' needs exact equality. Any name not matched keeps the visibility set in the designer.
        If AppState.DatabaseName.Contains(StringTable.ReadInternedString(27082)) Or AppState.DatabaseName.Contains(StringTable.ReadInternedString(27099)) Or AppState.DatabaseName.Contains(StringTable.ReadInternedString(27106)) Then
            Interval1Percent3Label.Visible = CBool(NumericConstants.GetInt32(20356))
            Interval2Percent3Label.Visible = CBool(NumericConstants.GetInt32(20360))
            Interval3Percent3Label.Visible = CBool(NumericConstants.GetInt32(20364))
            Interval4Percent3Label.Visible = CBool(NumericConstants.GetInt32(20368))
            Interval1Percent3Box.Visible = CBool(NumericConstants.GetInt32(20372))
            Interval2Percent3Box.Visible = CBool(NumericConstants.GetInt32(20376))
            Interval3Percent3Box.Visible = CBool(NumericConstants.GetInt32(20380))
            Interval4Percent3Box.Visible = CBool(NumericConstants.GetInt32(20384))
            Interval1Percent3SignLabel.Visible = CBool(NumericConstants.GetInt32(20388))
            Interval2Percent3SignLabel.Visible = CBool(NumericConstants.GetInt32(20392))
            Interval3Percent3SignLabel.Visible = CBool(NumericConstants.GetInt32(20396))
            Interval4Percent3SignLabel.Visible = CBool(NumericConstants.GetInt32(20400))
        End If

        ' Or, unlike OrElse, evaluates every comparison even after a match. That is harmless here
        ' because each operand only reads a string and compares it.
        If AppState.DatabaseName = StringTable.ReadInternedString(27161) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27186) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27207) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27228) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27247) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27341) Or
            AppState.DatabaseName = StringTable.ReadInternedString(21851) Or
            AppState.DatabaseName = StringTable.ReadInternedString(21003) Or
            AppState.DatabaseName = StringTable.ReadInternedString(27322) Then
            Interval1Percent1Label.Visible = CBool(NumericConstants.GetInt32(20476))
            Interval2Percent1Label.Visible = CBool(NumericConstants.GetInt32(20480))
            Interval3Percent1Label.Visible = CBool(NumericConstants.GetInt32(20484))
            Interval4Percent1Label.Visible = CBool(NumericConstants.GetInt32(20488))
            Interval1Percent1SignLabel.Visible = CBool(NumericConstants.GetInt32(20492))
            Interval2Percent1SignLabel.Visible = CBool(NumericConstants.GetInt32(20496))
            Interval3Percent1SignLabel.Visible = CBool(NumericConstants.GetInt32(20500))
            Interval4Percent1SignLabel.Visible = CBool(NumericConstants.GetInt32(20504))
            Interval1Percent1Box.Visible = CBool(NumericConstants.GetInt32(20508))
            Interval2Percent1Box.Visible = CBool(NumericConstants.GetInt32(20512))
            Interval3Percent1Box.Visible = CBool(NumericConstants.GetInt32(20516))
            Interval4Percent1Box.Visible = CBool(NumericConstants.GetInt32(20520))
            Interval1Percent4Label.Visible = CBool(NumericConstants.GetInt32(20524))
            Interval2Percent4Label.Visible = CBool(NumericConstants.GetInt32(20528))
            Interval3Percent4Label.Visible = CBool(NumericConstants.GetInt32(20532))
            Interval4Percent4Label.Visible = CBool(NumericConstants.GetInt32(20536))
            Interval1Percent4Box.Visible = CBool(NumericConstants.GetInt32(20540))
            Interval2Percent4Box.Visible = CBool(NumericConstants.GetInt32(20544))
            Interval3Percent4Box.Visible = CBool(NumericConstants.GetInt32(20548))
            Interval4Percent4Box.Visible = CBool(NumericConstants.GetInt32(20552))
            Interval1Percent4SignLabel.Visible = CBool(NumericConstants.GetInt32(20556))
            Interval2Percent4SignLabel.Visible = CBool(NumericConstants.GetInt32(20560))
            Interval3Percent4SignLabel.Visible = CBool(NumericConstants.GetInt32(20564))
            Interval4Percent4SignLabel.Visible = CBool(NumericConstants.GetInt32(20568))
        End If
    End Sub

    ''' <summary>
    ''' Resets _auditUser and _isLoaded first, so a query that returns no row leaves them at these
    ''' defaults. A status value that is neither null, empty nor one of the two recognised values
    ''' also keeps them, because no branch below assigns them.
    ''' </summary>
    Public Sub CargarDatosMigracion()

        Dim rs As DataTableReader

        _auditUser = ""
        _isLoaded = CBool(NumericConstants.GetInt32(20572))

        ' Only the first row of the result is read; any further rows are ignored.
        rs = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadInternedString(26719))

        If rs.Read Then

            If IsDBNull(rs(StringTable.ReadInternedString(26812))) Then
                _isLoaded = CBool(NumericConstants.GetInt32(20576))
                _auditUser = ""
            Else
                ' These three checks are separate Ifs rather than ElseIf, but they test exclusive
                ' values of the same column, so at most one of them assigns the fields.
                If rs(StringTable.ReadInternedString(26812)) = "" Then
                    _isLoaded = CBool(NumericConstants.GetInt32(20584))
                    _auditUser = ""
                End If

                If rs(StringTable.ReadInternedString(26812)) = StringTable.ReadInternedString(26835) Then
                    _isLoaded = CBool(NumericConstants.GetInt32(20592))
                    ' The audit user is taken from a second column, and only for the two
                    ' recognised values.
                    _auditUser = CStr(rs(StringTable.ReadInternedString(26838)))
                End If

                If rs(StringTable.ReadInternedString(26812)) = StringTable.ReadInternedString(26863) Then
                    _isLoaded = CBool(NumericConstants.GetInt32(20600))
                    _auditUser = CStr(rs(StringTable.ReadInternedString(26838)))
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads the number of decimal places from the first row. A null column falls back to a stored
    ''' default, and an empty result leaves _decimalPlaces unchanged.
    ''' </summary>
    Public Sub CargarDatosIniciales()
        Dim rs As DataTableReader
        rs = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadInternedString(26866))
        If rs.Read Then
            ' IIf evaluates both branches before choosing one. Both are plain reads here, so only
            ' the selected value ends up in the field.
            _decimalPlaces = IIf(IsDBNull(rs(StringTable.ReadInternedString(26933))), NumericConstants.GetInt32(20604), rs(StringTable.ReadInternedString(26933)))
        End If

    End Sub

#End Region

#End Region

#Region "Validación"

    ''' <summary>
    ''' Runs on every keystroke. Once the box has enough characters and its text parses as a
    ''' number, the captions follow it.
    ''' </summary>
    Private Sub IncrementFirstInterval(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interval1LimitBox.TextChanged
        ' Text no longer than the threshold, including text that was just deleted, clears the row
        ' through ResetRowFields instead of updating the captions.
        If Interval1LimitBox.Text.Length > NumericConstants.GetInt32(20608) Then
            ' Text that is not yet a number, such as a lone sign or separator, leaves the captions
            ' as they are.
            If Not IsNumeric(Interval1LimitBox.Text) Then Exit Sub
            ' A value equal to the stored constant also resets the row, so that value is never
            ' copied into the captions.
            If CDbl(Interval1LimitBox.Text) = NumericConstants.GetDouble(20612) Then
                ResetRowFields(NumericConstants.GetInt32(20620))
                Exit Sub
            Else
                Interval1ToLabel.Text = Interval1LimitBox.Text
                ' The next interval's start is derived as this limit plus a stored step. For
                ' example, typing 1000 shows 1000 as interval 1's end and 1000 plus the step as
                ' interval 2's start. CStr formats the sum with the current culture.
                Interval2FromLabel.Text = CStr(CDbl(Interval1ToLabel.Text) + NumericConstants.GetDouble(20624))
            End If
        Else
            ResetRowFields(NumericConstants.GetInt32(20632))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This runs on leaving the second interval's start box and checks it against the first
    ''' interval's start. Together with ValidateInterval3Limit, it keeps the starts strictly
    ''' increasing.
    ''' </summary>
    Private Sub ValidateInterval2Limit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interval2LimitBox.LostFocus
        ' When the text is too short, the check is skipped entirely and focus moves on freely.
        If Interval2LimitBox.Text.Length > NumericConstants.GetInt32(20636) Then
            ' When both boxes hold the same stored text, the empty Then branch skips the
            ' comparison.
            If Interval2LimitBox.Text = StringTable.ReadInternedString(22545) And Interval1LimitBox.Text = StringTable.ReadInternedString(22545) Then
            Else
                ' These defaults are used for any box whose text is too short, so the comparison
                ' can still run when only one box is filled.
                Dim vDblValorSiguiente As Double = NumericConstants.GetDouble(20656)
                Dim vDblValorAnterior As Double = NumericConstants.GetDouble(20664)

                ' Each box overrides its default only when its text is longer than the threshold.
                If Interval2LimitBox.Text.Length > NumericConstants.GetInt32(20672) Then vDblValorSiguiente = CDbl(Interval2LimitBox.Text)
                If Interval1LimitBox.Text.Length > NumericConstants.GetInt32(20676) Then vDblValorAnterior = CDbl(Interval1LimitBox.Text)

                ' Equal values fail as well, so the limits must be strictly increasing. For
                ' example, 500 in both boxes shows the message with "500" appended.
                If vDblValorSiguiente <= vDblValorAnterior Then
                    MsgBox(StringTable.ReadInternedString(85483) & Interval1LimitBox.Text, CType(NumericConstants.GetInt32(20680), MsgBoxStyle), StringTable.ReadInternedString(85617))
                    ' Focus is returned to the offending box so that the user corrects the value
                    ' before moving on. The value itself is not cleared.
                    Interval2LimitBox.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors IncrementFirstInterval one row down. Interval 2's limit feeds interval 2's end
    ''' caption and interval 3's start caption, and ResetRowFields is given this row's own argument.
    ''' </summary>
    Private Sub IncrementSecondInterval(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interval2LimitBox.TextChanged
        If Interval2LimitBox.Text.Length > NumericConstants.GetInt32(20684) Then
            If Not IsNumeric(Interval2LimitBox.Text) Then Exit Sub
            If CDbl(Interval2LimitBox.Text) = NumericConstants.GetDouble(20688) Then
                ResetRowFields(NumericConstants.GetInt32(20696))
                Exit Sub
            Else
                Interval2ToLabel.Text = Interval2LimitBox.Text
                Interval3FromLabel.Text = CStr(CDbl(Interval2ToLabel.Text) + NumericConstants.GetDouble(20700))
            End If
        Else
            ResetRowFields(NumericConstants.GetInt32(20708))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirrors ValidateInterval2Limit one row down. It compares interval 3 with interval 2, appends
    ''' interval 2's text to its own message and reuses the same title.
    ''' </summary>
    Private Sub ValidateInterval3Limit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interval3LimitBox.LostFocus
        If Interval3LimitBox.Text.Length > NumericConstants.GetInt32(20712) Then
            If Interval3LimitBox.Text = StringTable.ReadInternedString(22545) And Interval2LimitBox.Text = StringTable.ReadInternedString(22545) Then
            Else
                Dim vDblValorAnterior As Double = NumericConstants.GetDouble(20732)
                Dim vDblValorSiguiente As Double = NumericConstants.GetDouble(20740)

                ' The variable order is swapped compared with ValidateInterval2Limit, but the test
                ' is the same: the later box must be greater than the earlier one.
                If Interval2LimitBox.Text.Length > NumericConstants.GetInt32(20748) Then vDblValorAnterior = CDbl(Interval2LimitBox.Text)
                If Interval3LimitBox.Text.Length > NumericConstants.GetInt32(20752) Then vDblValorSiguiente = CDbl(Interval3LimitBox.Text)

                If vDblValorSiguiente <= vDblValorAnterior Then
                    MsgBox(StringTable.ReadInternedString(85674) & Interval2LimitBox.Text, CType(NumericConstants.GetInt32(20756), MsgBoxStyle), StringTable.ReadInternedString(85617))
                    Interval3LimitBox.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last handler in this chain writes interval 3's end caption and interval 4's start
    ''' caption. In this file, nothing propagates a limit beyond interval 4's start.
    ''' </summary>
    Private Sub IncrementThirdInterval(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interval3LimitBox.TextChanged
        If Interval3LimitBox.Text.Length > NumericConstants.GetInt32(20760) Then
            If Not IsNumeric(Interval3LimitBox.Text) Then Exit Sub
            If CDbl(Interval3LimitBox.Text) = NumericConstants.GetDouble(20764) Then
                ResetRowFields(NumericConstants.GetInt32(20772))
                Exit Sub
            Else
                Interval3ToLabel.Text = Interval3LimitBox.Text
                ' The start caption is computed from the caption just written rather than from the
                ' box, so both captions always derive from the same text.
                Interval4FromLabel.Text = CStr(CDbl(Interval3ToLabel.Text) + NumericConstants.GetDouble(20776))
            End If
        Else
            ' Short or emptied text resets this row through ResetRowFields with its own stored
            ' argument, matching the other two TextChanged handlers.
            ResetRowFields(NumericConstants.GetInt32(20784))
            Exit Sub
        End If
    End Sub
#End Region

End Class
