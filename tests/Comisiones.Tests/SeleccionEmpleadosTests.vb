''' <summary>
''' Runs the employee-selection dialog as a real modal. The answer is queued on Application.Idle
''' before ShowDialog blocks, and the result and the emp field are read after it returns. SetUp adds
''' two employees (only the second has a colour) and creates the menu.
''' </summary>
<TestFixture>
Public Class SeleccionEmpleadosTests
    Inherits BaseDatosPrueba

    <SetUp>
    Public Sub CrearEmpleados()
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos) VALUES ('1', 'Ana', 'Pérez')")
        Ejecutar("INSERT INTO Empleados (codigo, nombre, apellidos, color) VALUES ('2', 'Luis', 'Gómez', '-16744320')")
        CrearMenu()
    End Sub

    <Test>
    Public Sub DevuelveElEmpleadoPulsado()
        ' The answer must be registered before ShowDialog, which does not return until the dialog
        ' is closed. First throws if no button carries that text.
        ContestarDialogo(Of frmSeleccionEmpleados)(Sub(dialogo) dialogo.panelEmpleados.Controls.OfType(Of Button).First(Function(b) b.Text = "Luis Gómez").PerformClick())
        Dim frm As New frmSeleccionEmpleados
        Assert.AreEqual(DialogResult.OK, frm.ShowDialog())
        Assert.AreEqual("2", frm.emp.codigo)
        Assert.AreEqual("Gómez", frm.emp.apellidos)
    End Sub

    <Test>
    Public Sub CancelarNoDevuelveEmpleado()
        ' Cancelling should return DialogResult.Cancel and leave emp as Nothing.
        ContestarDialogo(Of frmSeleccionEmpleados)(Sub(dialogo) dialogo.cmdCancelar.PerformClick())
        Dim frm As New frmSeleccionEmpleados
        Assert.AreEqual(DialogResult.Cancel, frm.ShowDialog())
        Assert.IsNull(frm.emp)
    End Sub
End Class
