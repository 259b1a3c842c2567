''' <summary>
''' Checks that dragging the edge of the percentage window scales its controls with it. The start
''' and end of the drag are raised around a plain change of width.
''' </summary>
<TestFixture>
Public Class PorcentajeTests
    Inherits BaseDatosPrueba

    ''' <summary>Lanza el evento de la ventana al empezar o acabar de arrastrar su borde.</summary>
    Private Sub Arrastre(ByVal frm As Form, ByVal evento As String)
        ' OnResizeBegin and OnResizeEnd are protected members of Form, so they can only be reached
        ' by reflection.
        GetType(Form).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {EventArgs.Empty})
    End Sub

    <Test>
    Public Sub AlAgrandarLaVentanaSeEscalanSusControles()
        CrearMenu()
        Dim frm = frmConfXPorcentaje.Instance
        frm.Show()
        Dim ancho As Integer = frm.Width, boton As Integer = frm.btnImportaReglas.Width
        Arrastre(frm, "OnResizeBegin")
        frm.Width = ancho * 2
        Arrastre(frm, "OnResizeEnd")
        Assert.AreEqual(ancho * 2, frm.Width)
        ' Doubling the window should double the button, within 1 pixel of rounding. For example,
        ' an 80-pixel button on a 400-pixel window should be 160 pixels wide at 800.
        Assert.AreEqual(boton * 2, frm.btnImportaReglas.Width, 1)
    End Sub
End Class
