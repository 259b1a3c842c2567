Imports System.Reflection
Imports Stock

<TestFixture>
Public Class PantallasStockTests
    Inherits BaseDatosPrueba

    ''' <summary>
    ''' Each article is linked to one supplier and one section. Tela azul has supplier 1, section 1,
    ''' family 10 and st_tienda 15; Botones has supplier 2, section 2, family 20 and st_tienda 80.
    ''' </summary>
    Private Sub DatosDePrueba()
        Ejecutar("INSERT INTO proveedor (cod_proveedor, nombre, nombrefiscal, direccion, telefono) VALUES (1, 'Textiles Norte', 'TN SL', 'Mayor 1', '911'), (2, 'Hilos Sur', 'HS SA', 'Sol 2', '922')")
        Ejecutar("INSERT INTO seccion (cod_seccion, nombre) VALUES (1, 'Telas'), (2, 'Complementos')")
        Ejecutar("INSERT INTO articulos (id_articulo, codigo, codigo_interno, nombre, cod_proveedor, cod_seccion, cod_familia, coste, precio, st_tienda, st_central_int) VALUES (1, 'A001', '', 'Tela azul', 1, 1, 10, 4.5, 9.9, 15, 3), (2, 'B002', '', 'Botones', 2, 2, 20, 0.2, 0.5, 80, 10)")
    End Sub

    ''' <summary>
    ''' Builds the stock screen through Inicio.PantallaStock from a movement type and an action
    ''' text, then shows it and runs DoEvents so its start-up work has finished.
    ''' </summary>
    Private Function AbrirStock(ByVal tipo As Integer, ByVal accion As String) As frmStockBase
        Dim frm As frmStockBase = Inicio.PantallaStock(tipo, accion)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Botones(ByVal panel As Control) As String()
        ' Returns the panel's button captions in control order, leaving out the < and > buttons so
        ' that only data buttons are compared.
        Return panel.Controls.OfType(Of Button).Select(Function(b) b.Text).Where(Function(t) t <> "<" And t <> ">").ToArray()
    End Function

    Private Shared Sub Pulsar(ByVal panel As Control, ByVal texto As String)
        ' First throws when no button carries the caption, so a missing entry fails the test at
        ' this call.
        panel.Controls.OfType(Of Button).First(Function(b) b.Text = texto).PerformClick()
    End Sub

    ''' <summary>
    ''' Telas holds only Tela azul, so once that section is chosen, row 0 of grid_Stock is that
    ''' article.
    ''' </summary>
    Private Shared Sub ElegirTelaAzul(ByVal frm As frmStockBase)
        frm.cmdSecciones.PerformClick()
        Pulsar(frm.panelSeccion, "Telas")
        PulsarFila(frm.grid_Stock, 0)
    End Sub

    Private Shared Sub PulsarFila(ByVal grid As DataGridView, ByVal fila As Integer)
        ' The protected OnCellClick is reached through reflection and raises CellClick for column
        ' 0 of the given row.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    <Test>
    Public Sub LaEntradaDeMovimientosAbreConSusControles()
        Dim frm = AbrirStock(1, "Recepcion")
        ' codigoTipoMovimiento must hold the tipo that was passed to PantallaStock.
        Assert.AreEqual(1, frm.codigoTipoMovimiento)
        Assert.IsTrue(frm.grid_Stock.Visible)
        Assert.IsTrue(frm.txtnombre.Visible)
        Assert.IsTrue(frm.txtCodigo.Visible)
        Assert.IsTrue(frm.cmdComenzarInventario.Visible)
        Assert.IsFalse(frm.frDatos.Visible)
        Assert.IsNotNull(frm.grid_Stock.Columns("id_articulo"))
    End Sub

    <Test>
    Public Sub ElHistoricoDeMovimientosAbreConSusBotones()
        Dim frm As New frmMovimientos(False, "Movimientos")
        frm.Show()
        Assert.IsTrue(frm.cmdEntradas.Visible)
        Assert.IsTrue(frm.cmdValInventarios.Visible)
        Assert.IsTrue(frm.gridStock.Visible)
    End Sub

    <Test>
    Public Sub ElHistoricoDeConsumoInternoOcultaLosMovimientosDeTienda()
        Dim frm As New frmMovimientos(True, "Consumo interno")
        frm.Show()
        Assert.AreEqual("Consumo interno", frm.lblTitulo.Text)
        Assert.IsFalse(frm.cmdEntradas.Visible)
        Assert.IsFalse(frm.cmdValInventarios.Visible)
        Assert.IsTrue(frm.cmdTraspasos.Visible)
        ' In consumo interno mode, cmdTraspasos takes the place of the hidden cmdEntradas, so
        ' their locations must match.
        Assert.AreEqual(frm.cmdEntradas.Location, frm.cmdTraspasos.Location)
    End Sub

    <Test>
    Public Sub LosPanelesListanLosProveedoresYSeccionesGuardados()
        DatosDePrueba()
        Dim frm = AbrirStock(1, "Recepcion")
        CollectionAssert.AreEqual({"TODOS", "Textiles Norte", "Hilos Sur"}, Botones(frm.panelProveedor))
        CollectionAssert.AreEqual({"TODAS", "Complementos", "Telas"}, Botones(frm.panelSeccion))
    End Sub

    <Test>
    Public Sub UnProveedorListaSusArticulosYTodosLosDeTodos()
        DatosDePrueba()
        Dim frm = AbrirStock(1, "Recepcion")
        frm.cmdProveedor.PerformClick()
        Pulsar(frm.panelProveedor, "Hilos Sur")
        Assert.AreEqual(1, frm.grid_Stock.Rows.Count)
        Assert.AreEqual("Botones", frm.grid_Stock.Rows(0).Cells("nombre").Value)
        Pulsar(frm.panelProveedor, "TODOS")
        Assert.AreEqual(2, frm.grid_Stock.Rows.Count)
    End Sub

    <Test>
    Public Sub UnaSeccionListaSusArticulos()
        DatosDePrueba()
        Dim frm = AbrirStock(1, "Recepcion")
        frm.cmdSecciones.PerformClick()
        Pulsar(frm.panelSeccion, "Telas")
        Assert.AreEqual(1, frm.grid_Stock.Rows.Count)
        Assert.AreEqual("Tela azul", frm.grid_Stock.Rows(0).Cells("nombre").Value)
    End Sub

    <Test>
    Public Sub ElegirUnArticuloMuestraSusDatos()
        DatosDePrueba()
        Dim frm = AbrirStock(3, "Baja")
        ElegirTelaAzul(frm)
        Assert.IsTrue(frm.frDatos.Visible)
        Assert.AreEqual("Tela azul", frm.txtNomProd.Text)
        Assert.AreEqual("A001", frm.txtCodBarras.Text)
        Assert.AreEqual("Textiles Norte", frm.txtProveedor.Text)
        ' 15 is Tela azul's st_tienda, not its st_central_int of 3, and the units box starts at 0.
        Assert.AreEqual("15", frm.txtStocActual.Text)
        Assert.AreEqual("0", frm.text_Unidades.Text)
    End Sub

    <Test>
    Public Sub UnMovimientoConfirmadoLlegaALaGrabacionConSuTipoYArticulo()
        DatosDePrueba()
        Dim frm = AbrirStock(3, "Baja")
        ElegirTelaAzul(frm)
        frm.text_Unidades.Text = "2"
        ' The responder starts before the click because the confirmation blocks PerformClick.
        ' aviso is read after the click returns and must name the article.
        Dim aviso = ResponderVentana("Aceptar")
        frm.cmdAceptar.PerformClick()
        StringAssert.Contains("Tela azul", aviso())
        ' After accepting, the shared globals must hold movement type 3 and article id 1 (as a
        ' Long), the data frame must be closed and the one-row section list must remain.
        Assert.AreEqual(3, Main.intTipoMov)
        Assert.AreEqual(1L, Main.Referencia)
        Assert.IsFalse(frm.frDatos.Visible)
        Assert.AreEqual(1, frm.grid_Stock.Rows.Count)
    End Sub

    <Test>
    Public Sub ElAvisoPideLasUnidadesDeConsumoInternoOElEmpleadoSegunElTipo()
        DatosDePrueba()
        ' Types 1 and 7 must show different fields in the confirmation text. The dialog is
        ' answered with Cancelar so that only its text is collected.
        Dim entrada As String = TextoDelAviso(1, "Recepcion")
        StringAssert.Contains("Uds. consumo interno:", entrada)
        StringAssert.DoesNotContain("Código empleado:", entrada)
        Dim consumo As String = TextoDelAviso(7, "Consumo interno")
        StringAssert.Contains("Código empleado:", consumo)
        StringAssert.DoesNotContain("Uds. consumo interno:", consumo)
    End Sub

    Private Function TextoDelAviso(ByVal tipo As Integer, ByVal accion As String) As String
        Dim frm = AbrirStock(tipo, accion)
        ElegirTelaAzul(frm)
        frm.text_Unidades.Text = "2"
        frm.txt_udCI.Text = "1"
        Dim aviso = ResponderVentana("Cancelar")
        frm.cmdAceptar.PerformClick()
        Return aviso()
    End Function

    <Test>
    Public Sub UnMovimientoSinUnidadesSeRechaza()
        DatosDePrueba()
        ' intTipoMov is shared across tests, so it is set to zero first. If it is still 0 at the
        ' end, no rejected attempt reached the recording step.
        Main.intTipoMov = 0
        Dim frm = AbrirStock(3, "Baja")
        ElegirTelaAzul(frm)
        ' Un separador solo tampoco es una cantidad.
        For Each unidades As String In {"", "."}
            frm.text_Unidades.Text = unidades
            Dim mensaje = ResponderVentana("OK")
            frm.cmdAceptar.PerformClick()
            StringAssert.StartsWith("Atención", mensaje())
        Next
        Assert.AreEqual(0, Main.intTipoMov)
        Assert.IsTrue(frm.frDatos.Visible)
    End Sub

    <Test>
    Public Sub LasUnidadesPuedenEmpezarPorElSeparadorDecimal()
        ' Escribir ".5" sobre el "0" seleccionado deja primero "." en el cuadro.
        DatosDePrueba()
        Dim frm = AbrirStock(3, "Baja")
        ElegirTelaAzul(frm)
        ' Setting "." and then ".5" replays the two texts the box passes through while typing, and
        ' the final text must survive unchanged.
        frm.text_Unidades.Text = "."
        frm.text_Unidades.Text = ".5"
        Assert.AreEqual(".5", frm.text_Unidades.Text)
    End Sub

    <Test>
    Public Sub UnaBajaMayorQueElStockSeRechaza()
        DatosDePrueba()
        Main.intTipoMov = 0
        Dim frm = AbrirStock(3, "Baja")
        ElegirTelaAzul(frm)
        ' 16 is one more than Tela azul's stock of 15.
        frm.text_Unidades.Text = "16"
        Dim mensaje = ResponderVentana("OK")
        frm.cmdAceptar.PerformClick()
        StringAssert.StartsWith("Atención", mensaje())
        Assert.IsTrue(frm.frDatos.Visible)
        Assert.AreEqual(0, Main.intTipoMov)
    End Sub

    <Test>
    Public Sub ElCuadroConElFocoTomaElColorDeFoco()
        Dim frm = AbrirStock(1, "Recepcion")
        ' Activate and DoEvents let the focus-change messages arrive, so each box's colour
        ' reflects a real change of focus.
        frm.Activate()
        frm.txtnombre.Focus()
        Application.DoEvents()
        Assert.AreEqual(Main.objColorear.ObtenerColor_Foco, frm.txtnombre.BackColor)
        frm.txtCodigo.Focus()
        Application.DoEvents()
        Assert.AreEqual(Main.objColorear.ObtenercolorTextBox, frm.txtnombre.BackColor)
        Assert.AreEqual(Main.objColorear.ObtenerColor_Foco, frm.txtCodigo.BackColor)
    End Sub

    <Test>
    Public Sub ComenzarElInventarioGrabaSusFilasTemporalesYListaSusFamilias()
        DatosDePrueba()
        Dim frm = AbrirStock(1, "Recepcion")
        ResponderVentana("Aceptar")
        frm.cmdComenzarInventario.PerformClick()
        ' SQLite returns integers as Int64, hence 10L, which is Tela azul's cod_familia. Both date
        ' columns must hold today's short-date text, and grid_Stock is then expected to list only
        ' Tela azul.
        Assert.AreEqual(10L, Valor("SELECT cod_familia FROM articulos_temp"))
        Assert.AreEqual(Date.Now.ToShortDateString, Valor("SELECT fecha_alta FROM articulos_temp"))
        Assert.AreEqual(Date.Now.ToShortDateString, Valor("SELECT f_inventario FROM articulos_lin_alm_temp"))
        Assert.AreEqual(1, frm.grid_Stock.Rows.Count)
        Assert.AreEqual("Tela azul", frm.grid_Stock.Rows(0).Cells("nombre").Value)
    End Sub

    <Test>
    Public Sub CancelarElInventarioNoGrabaNada()
        Dim frm = AbrirStock(1, "Recepcion")
        ResponderVentana("Cancelar")
        frm.cmdComenzarInventario.PerformClick()
        ' Cancelar on the confirmation must leave articulos_temp empty. COUNT(*) comes back as
        ' Int64, hence 0L.
        Assert.AreEqual(0L, Valor("SELECT COUNT(*) FROM articulos_temp"))
    End Sub
End Class
