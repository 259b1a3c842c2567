' Replaces one employee's commission intervals in the HistComXLunas table. GuardarComision first
' deletes the rows matching the employee's code, then inserts four rows, Intervalo 1 to 4, built
' from the form's text boxes. All four rows take LunasVidrio from BaseSalaryBox, while the other
' five rates and the upper limit come from each interval's own boxes. Interval 4 has no limit box
' and uses interval 3's limit plus one. A key handler filters typing in the three limit boxes.
Imports Utilidades

Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty box is stored as 0 because IIf substitutes "0" before CDbl converts the text; text
    ''' that CDbl cannot parse raises an exception after the delete has already been issued.
    ''' </summary>
    Public Sub GuardarComision()
        ' query is a comma-separated list of Column='value' pairs passed to Insert_BD_Local as the
        ' row, rebuilt from scratch for each interval.
        Dim query As String

        'Borramos primero lo que hay
        _dbConnection.Delete_BD_Local("HistComXLunas", _auditUser, False, "Codigo='" & Replace(_employee.codigo, "'", "''") & "'")

        ' Single quotes in the code are doubled, e.g. O'Neil becomes O''Neil, the same escaping
        ' the delete filter uses.
        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(BaseSalaryBox.Text.Length = 0, "0", BaseSalaryBox.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(Interval1Percent1Box.Text.Length = 0, "0", Interval1Percent1Box.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(Interval1Percent2Box.Text.Length = 0, "0", Interval1Percent2Box.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval1Percent3Box.Text.Length = 0, "0", Interval1Percent3Box.Text)) & "'"
        ' Percent5Box feeds TiempoManiobras and Percent4Box feeds ControlesCalidad, the reverse of
        ' their numbering, and every interval keeps this mapping.
        query = query & ",TiempoManiobras='" & CDbl(IIf(Interval1Percent5Box.Text.Length = 0, "0", Interval1Percent5Box.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(Interval1Percent4Box.Text.Length = 0, "0", Interval1Percent4Box.Text)) & "'"
        query = query & ",Intervalo='1'"
        ' Interval1LimitBox holds interval 1's upper limit; each later interval's limit follows
        ' the one before it.
        query = query & ",MaxIntervalo='" & CDbl(IIf(Interval1LimitBox.Text.Length = 0, "0", Interval1LimitBox.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _auditUser, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        ' LunasVidrio again comes from BaseSalaryBox rather than an interval box, so all four rows
        ' carry the same value.
        query = query & ",LunasVidrio='" & CDbl(IIf(BaseSalaryBox.Text.Length = 0, "0", BaseSalaryBox.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(Interval2Percent1Box.Text.Length = 0, "0", Interval2Percent1Box.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(Interval2Percent2Box.Text.Length = 0, "0", Interval2Percent2Box.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval2Percent3Box.Text.Length = 0, "0", Interval2Percent3Box.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(Interval2Percent5Box.Text.Length = 0, "0", Interval2Percent5Box.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(Interval2Percent4Box.Text.Length = 0, "0", Interval2Percent4Box.Text)) & "'"
        query = query & ",Intervalo='2'"
        query = query & ",MaxIntervalo='" & CDbl(IIf(Interval2LimitBox.Text.Length = 0, "0", Interval2LimitBox.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _auditUser, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(BaseSalaryBox.Text.Length = 0, "0", BaseSalaryBox.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(Interval3Percent1Box.Text.Length = 0, "0", Interval3Percent1Box.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(Interval3Percent2Box.Text.Length = 0, "0", Interval3Percent2Box.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval3Percent3Box.Text.Length = 0, "0", Interval3Percent3Box.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(Interval3Percent5Box.Text.Length = 0, "0", Interval3Percent5Box.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(Interval3Percent4Box.Text.Length = 0, "0", Interval3Percent4Box.Text)) & "'"
        query = query & ",Intervalo='3'"
        query = query & ",MaxIntervalo='" & CDbl(IIf(Interval3LimitBox.Text.Length = 0, "0", Interval3LimitBox.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _auditUser, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(BaseSalaryBox.Text.Length = 0, "0", BaseSalaryBox.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(Interval4Percent1Box.Text.Length = 0, "0", Interval4Percent1Box.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(Interval4Percent2Box.Text.Length = 0, "0", Interval4Percent2Box.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval4Percent3Box.Text.Length = 0, "0", Interval4Percent3Box.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(Interval4Percent5Box.Text.Length = 0, "0", Interval4Percent5Box.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(Interval4Percent4Box.Text.Length = 0, "0", Interval4Percent4Box.Text)) & "'"
        query = query & ",Intervalo='4'"
        ' If interval 3's limit is 150, MaxIntervalo here becomes 151; if interval 3's limit is
        ' empty, it stays 0.
        Dim limiteIntervalo As Double = 0
        If Interval3LimitBox.Text.Length > 0 Then limiteIntervalo = CDbl(Interval3LimitBox.Text) + 1
        query = query & ",MaxIntervalo='" & limiteIntervalo & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _auditUser, False, "")

    End Sub

    ''' <summary>
    ''' Only the three limit boxes are wired here; the percentage boxes get no key filtering and
    ''' depend on CDbl at save time.
    ''' </summary>
    Private Sub FilterNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Interval1LimitBox.KeyPress, Interval3LimitBox.KeyPress, Interval2LimitBox.KeyPress
        Dim comprobar As New Utilidades.Comprobaciones
        ' Whatever character textoSoloNumeros returns replaces the typed key before it reaches the
        ' box.
        e.KeyChar = comprobar.textoSoloNumeros(e.KeyChar)
    End Sub
End Class
