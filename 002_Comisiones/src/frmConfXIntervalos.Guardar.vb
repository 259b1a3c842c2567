Imports Utilidades

Partial Public Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces every HistComXLunas row of the current employee with four rows, Intervalo 1 to 4,
    ''' each holding that interval's commission values and its upper limit MaxIntervalo.
    ''' </summary>
    Public Sub GuardarComision()
        Dim query As String

        'Borramos primero lo que hay
        _dbConnection.Delete_BD_Local("HistComXLunas", _statusText, False, "Codigo='" & Replace(_employee.codigo, "'", "''") & "'")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        ' An empty box is stored as 0. CDbl parses with the current culture and throws on text
        ' that is not a number, and any rows already inserted stay.
        query = query & ",LunasVidrio='" & CDbl(IIf(Interval1Value1Box.Text.Length = 0, "0", Interval1Value1Box.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(FifthValueTextBox.Text.Length = 0, "0", FifthValueTextBox.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(FirstBandField2.Text.Length = 0, "0", FirstBandField2.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(FirstBandField3.Text.Length = 0, "0", FirstBandField3.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(FirstBandField5.Text.Length = 0, "0", FirstBandField5.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(FirstBandField4.Text.Length = 0, "0", FirstBandField4.Text)) & "'"
        query = query & ",Intervalo='1'"
        ' FirstValueBox holds interval 1's upper limit; each later interval's limit follows the
        ' one before it.
        query = query & ",MaxIntervalo='" & CDbl(IIf(FirstValueBox.Text.Length = 0, "0", FirstValueBox.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _statusText, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(Interval1Value1Box.Text.Length = 0, "0", Interval1Value1Box.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(EighteenthValueBox.Text.Length = 0, "0", EighteenthValueBox.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(Interval2Value3Box.Text.Length = 0, "0", Interval2Value3Box.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval2Value5Box.Text.Length = 0, "0", Interval2Value5Box.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(FourteenthValueBox.Text.Length = 0, "0", FourteenthValueBox.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(FifteenthValueBox.Text.Length = 0, "0", FifteenthValueBox.Text)) & "'"
        query = query & ",Intervalo='2'"
        query = query & ",MaxIntervalo='" & CDbl(IIf(Interval2Value1Box.Text.Length = 0, "0", Interval2Value1Box.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _statusText, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(Interval1Value1Box.Text.Length = 0, "0", Interval1Value1Box.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(Interval3Value2Box.Text.Length = 0, "0", Interval3Value2Box.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(EleventhValueBox.Text.Length = 0, "0", EleventhValueBox.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(Interval3Value5Box.Text.Length = 0, "0", Interval3Value5Box.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(EighthValueBox.Text.Length = 0, "0", EighthValueBox.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(Interval3Value6Box.Text.Length = 0, "0", Interval3Value6Box.Text)) & "'"
        query = query & ",Intervalo='3'"
        ' Interval 3's limit is read a second time below to derive interval 4's MaxIntervalo, so
        ' changing this box changes both rows.
        query = query & ",MaxIntervalo='" & CDbl(IIf(Interval3Value1Box.Text.Length = 0, "0", Interval3Value1Box.Text)) & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _statusText, False, "")

        query = "Codigo='" & Replace(_employee.codigo, "'", "''") & "'"
        query = query & ",LunasVidrio='" & CDbl(IIf(Interval1Value1Box.Text.Length = 0, "0", Interval1Value1Box.Text)) & "'"
        query = query & ",LunasContraMarco='" & CDbl(IIf(FifthValueBox.Text.Length = 0, "0", FifthValueBox.Text)) & "'"
        query = query & ",CajaAislante='" & CDbl(IIf(FourthValueBox2.Text.Length = 0, "0", FourthValueBox2.Text)) & "'"
        query = query & ",SepararCamara='" & CDbl(IIf(FifthValueBox2.Text.Length = 0, "0", FifthValueBox2.Text)) & "'"
        query = query & ",TiempoManiobras='" & CDbl(IIf(Interval4Value7Box.Text.Length = 0, "0", Interval4Value7Box.Text)) & "'"
        query = query & ",ControlesCalidad='" & CDbl(IIf(FourthValueBox.Text.Length = 0, "0", FourthValueBox.Text)) & "'"
        query = query & ",Intervalo='4'"
        Dim limiteIntervalo As Double = 0
        ' Interval 4 has no limit box of its own. Its MaxIntervalo is interval 3's limit plus one,
        ' so a limit of 500 gives 501. An empty interval-3 box leaves 0.
        If Interval3Value1Box.Text.Length > 0 Then limiteIntervalo = CDbl(Interval3Value1Box.Text) + 1
        query = query & ",MaxIntervalo='" & limiteIntervalo & "'"
        _dbConnection.Insert_BD_Local("HistComXLunas", query, _statusText, False, "")

    End Sub

    ''' <summary>
    ''' Only the three limit boxes are routed through textoSoloNumeros; the commission boxes take
    ''' any key, so their values reach CDbl unfiltered.
    ''' </summary>
    Private Sub FilterNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FirstValueBox.KeyPress, Interval3Value1Box.KeyPress, Interval2Value1Box.KeyPress
        Dim comprobar As New Utilidades.Comprobaciones
        e.KeyChar = comprobar.textoSoloNumeros(e.KeyChar)
    End Sub
End Class
