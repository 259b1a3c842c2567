''' <summary>
''' Los trabajos de las pantallas de intervalos y de porcentaje, abiertas desde el menú como las abre
''' él: primero Configurar y luego el botón del modo (el de intervalos pide antes el empleado).
''' </summary>
<TestFixture>
Public Class TrabajosTests
    Inherits BaseDatosPrueba

    ''' <summary>
    ''' Ana Pérez must exist before the screens open, so that the selection dialog answered in
    ''' AbrirIntervalos has a button with her name.
    ''' </summary>
    <SetUp>
    Public Sub CrearEmpleadoYMenu()
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos) VALUES ('1', 'Ana', 'Pérez')")
        CrearMenu()
    End Sub

    ''' <summary>Configurar, intervalos y, en el diálogo de empleados, Ana Pérez u otro.</summary>
    Private Function AbrirIntervalos(Optional ByVal empleado As String = "Ana Pérez") As frmConfXIntervalos
        ' Configure is pressed first, as the menu expects, before the intervals button is pressed.
        Pulsar(Menu.ConfigButton)
        ' Pressing IntervalButton opens the selection dialog as a modal, so the answer is queued
        ' on Application.Idle before the press. First throws if no employee button has that text.
        ContestarDialogo(Of frmSeleccionEmpleados)(Sub(d) Pulsar(d.panelEmpleados.Controls.OfType(Of Button).First(Function(b) b.Text = empleado)))
        Pulsar(Menu.IntervalButton)
        ' Single throws if no intervals screen is open or if more than one is, so a stale screen
        ' from an earlier open would also fail here.
        Return Application.OpenForms.OfType(Of frmConfXIntervalos).Single()
    End Function

    ''' <summary>
    ''' Groups the 20 percentage boxes into 4 bands of 5, so that loops can reach each box as
    ''' Bandas(frm)(band)(column).
    ''' </summary>
    Private Function Bandas(ByVal frm As frmConfXIntervalos) As TextBox()()
        Return {New TextBox() {frm.Interval1Percent1Box, frm.Interval1Percent2Box, frm.Interval1Percent3Box, frm.Interval1Percent4Box, frm.Interval1Percent5Box},
                New TextBox() {frm.Interval2Percent1Box, frm.Interval2Percent2Box, frm.Interval2Percent3Box, frm.Interval2Percent4Box, frm.Interval2Percent5Box},
                New TextBox() {frm.Interval3Percent1Box, frm.Interval3Percent2Box, frm.Interval3Percent3Box, frm.Interval3Percent4Box, frm.Interval3Percent5Box},
                New TextBox() {frm.Interval4Percent1Box, frm.Interval4Percent2Box, frm.Interval4Percent3Box, frm.Interval4Percent4Box, frm.Interval4Percent5Box}}
    End Function

    ''' <summary>Contesta con su botón cada mensaje modal que se abra; devuelve sus títulos.</summary>
    Private Function ContestarMensajes() As List(Of String)
        ' The timer fills this list while dialogs are answered, so the caller reads it after the
        ' action that opens them.
        Dim titulos As New List(Of String)
        ' A Windows Forms Timer only ticks while messages are pumped, for example inside a message
        ' box's modal loop. Every 100 ms it looks for a visible modal form.
        _reloj = New Timer With {.Interval = 100}
        AddHandler _reloj.Tick, Sub()
                                    Dim mensaje As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                    If mensaje IsNot Nothing Then
                                        titulos.Add(mensaje.Text)
                                        ' Clicks the first Button among the form's direct controls
                                        ' and records the form's title.
                                        mensaje.Controls.OfType(Of Button).First().PerformClick()
                                    End If
                                End Sub
        _reloj.Start()
        Return titulos
    End Function

    ''' <summary>
    ''' The timer is kept in a field so that TearDown can dispose it; otherwise it would go on
    ''' answering dialogs in later tests.
    ''' </summary>
    Private _reloj As Timer

    <TearDown>
    Public Sub PararReloj()
        ' The timer is only set in tests that call ContestarMensajes.
        If _reloj IsNot Nothing Then _reloj.Dispose()
    End Sub

    <Test>
    Public Sub LosIntervalosGuardadosSeVuelvenAMostrarAlReabrir()
        Dim frm = AbrirIntervalos()
        Assert.AreEqual("Ana Pérez", frm.EmployeeInfoLabel.Text)
        frm.BaseSalaryBox.Text = "900"
        frm.Interval1LimitBox.Text = "1000"
        frm.Interval2LimitBox.Text = "2000"
        frm.Interval3LimitBox.Text = "3000"
        ' Band b, column c gets b*10+c+1, so band 0 holds 1 to 5 and band 3 holds 31 to 35.
        For b As Integer = 0 To 3
            For c As Integer = 0 To 4
                Bandas(frm)(b)(c).Text = CStr(b * 10 + c + 1)
            Next
        Next
        Pulsar(frm.btnGuardar)

        ' The test expects saving to write one row per band (4 rows for code 1), to store the
        ' fourth band's MaxIntervalo as 3001 when the third limit is 3000, and to close the
        ' screen.
        Assert.AreEqual(4, CInt(Valor("SELECT COUNT(*) FROM HistComXLunas WHERE Codigo = '1'")))
        Assert.AreEqual(3001, CDbl(Valor("SELECT MaxIntervalo FROM HistComXLunas WHERE Codigo = '1' AND Intervalo = 4")))
        Assert.IsEmpty(Application.OpenForms.OfType(Of frmConfXIntervalos)())

        Dim otra = AbrirIntervalos()
        ' Reopening must build a new instance, so the values shown can only come from the
        ' database.
        Assert.AreNotSame(frm, otra)
        Assert.AreEqual({"900", "1000", "2000", "3000"}, {otra.BaseSalaryBox.Text, otra.Interval1LimitBox.Text, otra.Interval2LimitBox.Text, otra.Interval3LimitBox.Text})
        For b As Integer = 0 To 3
            ' Enumerable.Range(b*10+1, 5) rebuilds the expected band; for b = 2 it gives 21 to 25.
            Assert.AreEqual(Enumerable.Range(b * 10 + 1, 5).Select(Function(n) CStr(n)).ToArray(), Bandas(otra)(b).Select(Function(t) t.Text).ToArray(), "banda " & (b + 1))
        Next
    End Sub

    <Test>
    Public Sub UnEmpleadoConApostrofoEnElCodigoGuardaSusIntervalos()
        ' In SQL the code O'B is written with a doubled quote. The test then expects the screen's
        ' own save to still write 4 rows for that code.
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos) VALUES ('O''B', 'Luis', 'Gil')")
        Pulsar(AbrirIntervalos("Luis Gil").btnGuardar)
        Assert.AreEqual(4, CInt(Valor("SELECT COUNT(*) FROM HistComXLunas WHERE Codigo = 'O''B'")))
    End Sub

    <Test>
    Public Sub UnSignoOUnSeparadorSolosNoSonAunUnaCifra()
        Dim frm = AbrirIntervalos()
        frm.Interval1LimitBox.Text = "1000"
        ' Each box should accept a lone minus sign unchanged before a lone separator replaces it.
        For Each caja As TextBox In {frm.Interval1LimitBox, frm.Interval2LimitBox, frm.Interval3LimitBox, frm.Interval1Percent2Box}
            caja.Text = "-"
            Assert.AreEqual("-", caja.Text)
            caja.Text = "."
        Next
        ' Neither the lone sign nor the separator counts as a value, so the label should keep
        ' 1000, the last number entered in the first limit.
        Assert.AreEqual("1000", frm.Interval1ToLabel.Text)
    End Sub

    <Test>
    Public Sub UnLimiteMenorQueElAnteriorAvisaYNoGuarda()
        Dim frm = AbrirIntervalos()
        frm.Interval1LimitBox.Text = "2000"
        ' The second limit, 1000, is below the first, 2000.
        frm.Interval2LimitBox.Text = "1000"
        frm.Interval3LimitBox.Text = "3000"
        Dim titulos = ContestarMensajes()
        Pulsar(frm.btnGuardar)
        ' The test expects exactly one ERROR message, nothing written, the screen still open, and
        ' focus back on the offending limit.
        Assert.AreEqual({"ERROR"}, titulos.ToArray())
        Assert.AreEqual(0, CInt(Valor("SELECT COUNT(*) FROM HistComXLunas")))
        Assert.IsTrue(frm.Visible)
        Assert.IsTrue(frm.Interval2LimitBox.Focused)
        ' Al dejar el segundo límite, que sigue por debajo del primero, vuelve a avisar.
        frm.Interval3LimitBox.Focus()
        ' Leaving the box shows the second message through the timer, so the test pumps messages
        ' until that message is recorded.
        Esperar(Function() titulos.Count = 2)
        Assert.AreEqual(2, titulos.Count)
        ' El foco vuelve al límite erróneo: se corrige para que la pantalla pueda cerrarse sin aviso.
        frm.Interval2LimitBox.Text = "2500"
    End Sub

    <Test>
    Public Sub UnPorcentajeMayorQue100SeCorta()
        Dim frm = AbrirIntervalos()
        ' A value over 100 loses its last digit: 150 becomes 15 and 250 becomes 25.
        frm.Interval1Percent2Box.Text = "150"
        frm.Interval4Percent5Box.Text = "250"
        Assert.AreEqual("15", frm.Interval1Percent2Box.Text)
        Assert.AreEqual("25", frm.Interval4Percent5Box.Text)
    End Sub

    <Test>
    Public Sub LosLimitesSoloAdmitenCifras()
        Dim frm = AbrirIntervalos()
        ' The keys go through the protected OnKeyPress method. A rejected key comes back with
        ' KeyChar set to NullChar, and an accepted one is left as it was.
        Dim letra As New KeyPressEventArgs("a"c), cifra As New KeyPressEventArgs("7"c)
        Dim alPulsar = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        alPulsar.Invoke(frm.Interval1LimitBox, New Object() {letra})
        alPulsar.Invoke(frm.Interval1LimitBox, New Object() {cifra})
        Assert.AreEqual(ControlChars.NullChar, letra.KeyChar)
        Assert.AreEqual("7"c, cifra.KeyChar)
    End Sub

    <Test>
    Public Sub CancelarCierraSinGuardar()
        Dim frm = AbrirIntervalos()
        frm.Interval1LimitBox.Text = "1000"
        ' Exit should close the screen without writing a row, even though a limit was changed.
        Pulsar(frm.btnSalir)
        Assert.IsEmpty(Application.OpenForms.OfType(Of frmConfXIntervalos)())
        Assert.AreEqual(0, CInt(Valor("SELECT COUNT(*) FROM HistComXLunas")))
    End Sub

    <Test>
    Public Sub ColorYResolucionCambianLaPantalla()
        Dim frm = AbrirIntervalos()
        Dim color As System.Drawing.Color = frm.BackColor, ancho As Integer = frm.Width
        Pulsar(frm.ColorizeFormButton)
        ' Both buttons are pressed. The test expects a different back colour and a narrower
        ' window.
        Pulsar(frm.ReduceResolutionButton)
        Assert.AreNotEqual(color, frm.BackColor)
        Assert.Less(frm.Width, ancho)
    End Sub

    <Test>
    Public Sub ElPorcentajeDeLaPantallaDePorcentajeSeCortaEn100()
        ' The percentage screen opens without the employee dialog.
        Pulsar(Menu.ConfigButton)
        Pulsar(Menu.PercentButton)
        Dim frm = Application.OpenForms.OfType(Of frmConfXPorcentaje).Single()
        frm.txtPI.Text = "150"
        ' Here a value over 100 is clamped to 100, unlike the intervals boxes, which drop the last
        ' digit.
        Assert.AreEqual("100", frm.txtPI.Text)
    End Sub
End Class
