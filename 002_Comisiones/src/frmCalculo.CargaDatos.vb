' Fills the calculation form when it loads by reading settings and an employee's salary from the
' database through the shared _connection. The Load handler runs a fixed sequence: field
' visibility, layout, migration status, initial figures, then the detail columns. The migration
' step leaves _isLoaded and _auditUser as form-level state. The initial-data step stores the
' decimal precision in _decimalPlaces and then uses it to format the two salary boxes.
Imports Utilidades

Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the partial class can bind to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents CardCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetailOverlayPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstTargetBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelFirst As System.Windows.Forms.Label
    Friend WithEvents SecondTargetBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelSecond As System.Windows.Forms.Label
    Friend WithEvents TextBoxThird As System.Windows.Forms.TextBox
    Friend WithEvents LabelThird As System.Windows.Forms.Label
    Friend WithEvents FourthTargetBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelFourth As System.Windows.Forms.Label
    Friend WithEvents HintPanel As System.Windows.Forms.Panel
    Friend WithEvents FifthTargetBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelFifth As System.Windows.Forms.Label
    Friend WithEvents SixthTargetBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelSixth As System.Windows.Forms.Label
    Friend WithEvents AffinityCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFourth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFifth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSixth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSeventh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnEighth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnNinth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnTenth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnEleventh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnTwelfth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnThirteenth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFourteenth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnFifteenth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSixteenth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridColumnSeventeenth As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Migracion"

    ''' <summary>
    ''' Lays the overlay exactly over PanelLeft: it copies that panel's size, takes its position and
    ''' initial visibility from the numeric constant table, and aligns each calendar caption to its
    ''' calendar's left edge and width.
    ''' </summary>
    Private Sub LayoutControls()
        Me.OverlayPanel.Top = App.NumericConstants.ReadInt32(11404)
        Me.OverlayPanel.Left = App.NumericConstants.ReadInt32(11408)
        Me.OverlayPanel.Size = Me.PanelLeft.Size
        Me.OverlayPanel.Visible = App.NumericConstants.ReadInt32(11412) <> 0
        Me.LabelEndCalendar.Left = Me.EndCalendar.Left
        Me.LabelEndCalendar.Width = Me.EndCalendar.Width
        Me.LabelStartCalendar.Left = Me.StartCalendar.Left
        Me.LabelStartCalendar.Width = Me.StartCalendar.Width
    End Sub
    ''' <summary>
    ''' Sets _isLoaded and _auditUser from the first row of a status query. If no row comes back,
    ''' both keep the defaults set on the first two lines.
    ''' </summary>
    Public Sub CargarDatosMigracion()
        _auditUser = ""
        _isLoaded = App.NumericConstants.ReadInt32(11416) <> 0
        Dim rdr = _connection.ConsultaBD_DataTableReader(App.StringTable.ReadInternedString(26719))
        If rdr.Read() Then
            ' A NULL status is tested first, so the string comparisons below never see DBNull.
            If IsDBNull(rdr(App.StringTable.ReadInternedString(26812))) Then
                _isLoaded = App.NumericConstants.ReadInt32(11420) <> 0
                _auditUser = ""
            Else
                ' These are separate If blocks rather than ElseIf branches, so each test runs in
                ' turn and a later match overrides an earlier one. A status that matches none of
                ' them keeps the flag from the default and leaves _auditUser empty.
                If rdr(App.StringTable.ReadInternedString(26812)) = "" Then
                    _isLoaded = App.NumericConstants.ReadInt32(11428) <> 0
                    _auditUser = ""
                End If
                If rdr(App.StringTable.ReadInternedString(26812)) = App.StringTable.ReadInternedString(26835) Then
                    _isLoaded = App.NumericConstants.ReadInt32(11436) <> 0
                    ' The user name is read only for the two recognised status values. In every
                    ' other case _auditUser stays empty.
                    _auditUser = CStr(rdr(App.StringTable.ReadInternedString(26838)))
                End If
                If rdr(App.StringTable.ReadInternedString(26812)) = App.StringTable.ReadInternedString(26863) Then
                    _isLoaded = App.NumericConstants.ReadInt32(11444) <> 0
                    _auditUser = CStr(rdr(App.StringTable.ReadInternedString(26838)))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the decimal precision first, because both salary boxes below are formatted with
    ''' _decimalPlaces.
    ''' </summary>
    Public Sub CargarDatosIniciales()
        Dim rdr = _connection.ConsultaBD_DataTableReader(App.StringTable.ReadInternedString(26866))
        If rdr.Read Then
            ' When the column is NULL, the precision falls back to a constant. IIf evaluates both
            ' arguments, which is harmless here because both are plain reads.
            _decimalPlaces = CInt(IIf(IsDBNull(rdr(App.StringTable.ReadInternedString(26933))), App.NumericConstants.ReadInt32(11448), rdr(App.StringTable.ReadInternedString(26933))))
        End If
        ' Each single quote in the employee code is doubled so the code can be embedded as a
        ' quoted SQL literal. For example, O'Neil becomes O''Neil.
        Dim sql = App.StringTable.ReadInternedString(26958) & Replace(_employee.codigo, "'", "''")
        rdr = _connection.ConsultaBD_DataTableReader(sql)
        If rdr.Read Then
            ' The same salary column fills both boxes, and each box has its own three TriState
            ' options for leading digit, parentheses and grouping. With two decimal places, 1234.5
            ' is shown with two decimals, as 1234.50 before grouping is applied.
            SalaryBox.Text = FormatNumber(rdr(App.StringTable.ReadInternedString(27061)),
                                              _decimalPlaces,
                                              CType(App.NumericConstants.ReadInt32(11452), TriState),
                                              CType(App.NumericConstants.ReadInt32(11456), TriState),
                                              CType(App.NumericConstants.ReadInt32(11460), TriState))

            BaseSalaryBox.Text = FormatNumber(rdr(App.StringTable.ReadInternedString(27061)),
                                              _decimalPlaces,
                                              CType(App.NumericConstants.ReadInt32(11464), TriState),
                                              CType(App.NumericConstants.ReadInt32(11468), TriState),
                                              CType(App.NumericConstants.ReadInt32(11472), TriState))
        Else
            ' When the employee has no row, both boxes show a constant formatted with the same
            ' precision, so they are never left blank.
            SalaryBox.Text = FormatNumber(App.NumericConstants.ReadInt32(11476), _decimalPlaces,
                                              CType(App.NumericConstants.ReadInt32(11480), TriState),
                                              CType(App.NumericConstants.ReadInt32(11484), TriState),
                                              CType(App.NumericConstants.ReadInt32(11488), TriState))
            BaseSalaryBox.Text = FormatNumber(App.NumericConstants.ReadInt32(11492), _decimalPlaces,
                                              CType(App.NumericConstants.ReadInt32(11496), TriState),
                                              CType(App.NumericConstants.ReadInt32(11500), TriState),
                                              CType(App.NumericConstants.ReadInt32(11504), TriState))
        End If
    End Sub
    ''' <summary>
    ''' The order matters: controls are sized and placed before any data arrives, and the migration
    ''' flags are set before the initial figures and the detail columns load.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call UpdateFieldVisibility()
        LayoutControls()
        CargarDatosMigracion()
        CargarDatosIniciales()
        Call LoadDetailColumns()
    End Sub

#End Region

End Class
