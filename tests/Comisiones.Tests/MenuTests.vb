''' <summary>
''' Checks the commission menu in three ways: starting through Inicio.Main while the expiry notice
''' is answered, and the layout that the Calculate and Configure buttons give the secondary buttons.
''' The last button moves under MoveTimer, so its final place is checked only after the timer stops.
''' BaseDatosPrueba gives each test a new database, and its TearDown closes the menu.
''' </summary>
<TestFixture>
Public Class MenuTests
    Inherits BaseDatosPrueba

    <Test>
    Public Sub ElArranqueMuestraElAvisoDeCaducidadYCierraElMenu()
        Dim avisos As Integer = 0
        ' The handler goes on Application.Idle before Main runs, because Main does not return
        ' while its message loop is running. The notice is closed from inside that loop, and the
        ' counter shows that it appeared exactly once.
        ContestarDialogo(Of Avisos.frmModCaducado)(Sub(aviso)
                                                       avisos += 1
                                                       aviso.Close()
                                                   End Sub)
        Inicio.Main(New String() {"0", "1"})
        Assert.AreEqual(1, avisos)
        ' Once the notice is closed, the test expects no menu instance to remain open.
        Assert.IsEmpty(Application.OpenForms.OfType(Of frm_PrincipalTPV)())
    End Sub

    <Test>
    Public Sub CalcularColocaLosBotonesSecundariosEncima()
        Dim menu = CrearMenu()
        Pulsar(menu.CalculateButton)
        ' The buttons stack upwards from ConfigButton with 7-pixel gaps. For example, with
        ' ConfigButton at top 400 and PercentButton 50 high, PercentButton should sit at top 343.
        Assert.AreEqual(menu.ConfigButton.Top - 7 - menu.PercentButton.Height, menu.PercentButton.Top)
        Assert.AreEqual(menu.PercentButton.Top - 7 - menu.IntervalButton.Height, menu.IntervalButton.Top)
        ' CalculateButton reaches its place through MoveTimer, so the test pumps messages (for at
        ' most 5 s) until the timer stops before reading its final position.
        Esperar(Function() Not menu.MoveTimer.Enabled)
        Assert.AreEqual(menu.IntervalButton.Top - 3 - menu.CalculateButton.Height, menu.CalculateButton.Top)
    End Sub

    <Test>
    Public Sub ConfigurarColocaLosBotonesSecundariosDebajo()
        Dim menu = CrearMenu()
        Pulsar(menu.ConfigButton)
        ' Below ConfigButton the gaps differ: 7 pixels to IntervalButton, then 10 pixels to
        ' PercentButton.
        Assert.AreEqual(menu.ConfigButton.Top + menu.ConfigButton.Height + 7, menu.IntervalButton.Top)
        Assert.AreEqual(menu.IntervalButton.Top + menu.IntervalButton.Height + 10, menu.PercentButton.Top)
        Esperar(Function() Not menu.MoveTimer.Enabled)
        ' After the animation, CalculateButton ends 3 pixels above ConfigButton.
        Assert.AreEqual(menu.ConfigButton.Top - 3 - menu.CalculateButton.Height, menu.CalculateButton.Top)
    End Sub
End Class
