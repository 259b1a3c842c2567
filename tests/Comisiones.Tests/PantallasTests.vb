''' <summary>
''' Cada pantalla de detrás del menú se abre con sus controles, creada como la crea el menú.
''' </summary>
<TestFixture>
Public Class PantallasTests
    Inherits BaseDatosPrueba

    ''' <summary>
    ''' Only the first name and surname are checked here: the intervals screen is expected to show
    ''' them joined by one space.
    ''' </summary>
    Private ReadOnly _empleado As New Empleado("7", "Ana", "Pérez", "", "", "", "")

    <Test>
    Public Sub IntervalosSeAbreParaElEmpleado()
        ' The result is not used, but the call also sets Menu, which TearDown presses to close the
        ' menu.
        CrearMenu()
        Dim frm = frmConfXIntervalos.Instance(_empleado)
        frm.Show()
        Assert.AreEqual("Ana Pérez", frm.EmployeeInfoLabel.Text)
        Assert.IsTrue(frm.btnGuardar.Visible)
        Assert.IsTrue(frm.btnSalir.Visible)
    End Sub

    <Test>
    Public Sub PorcentajeSeAbre()
        CrearMenu()
        Dim frm = frmConfXPorcentaje.Instance
        frm.Show()
        Assert.IsTrue(frm.GridRates.Visible)
        Assert.IsTrue(frm.TextRate.Visible)
    End Sub

    <Test>
    Public Sub SeleccionEmpleadosMuestraUnBotonPorEmpleado()
        ' Both employees are inserted before the form is built. The test expects one button per
        ' employee, in the order they were inserted.
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos) VALUES ('1', 'Ana', 'Pérez')")
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos) VALUES ('2', 'Luis', 'Gómez')")
        CrearMenu()
        Dim frm As New frmSeleccionEmpleados
        frm.Show()
        Assert.AreEqual({"Ana Pérez", "Luis Gómez"}, frm.panelEmpleados.Controls.OfType(Of Button).Select(Function(b) b.Text).ToArray())
        Assert.IsTrue(frm.cmdCancelar.Visible)
    End Sub
End Class
