Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports Stock

''' <summary>
''' Trabajos de la pantalla del histórico de movimientos (frmMovimientos).
''' </summary>
<TestFixture>
Public Class MovimientosTests
    Inherits BaseDatosPrueba

    ''' <summary>
    ''' Two articles with stock in two places: st_tienda of 10 and 80, and st_fisico of 12 and 70 in
    ''' PRINCIPAL, at costs 4.5 and 0.5. There is also one inventory row whose f_inventario is
    ''' stored as the current culture's short-date text, so the valuation test compares it against
    ''' text built the same way.
    ''' </summary>
    Private Sub DatosDePrueba()
        Ejecutar("INSERT INTO articulos (id_articulo, codigo, nombre, coste, st_tienda, st_central_int) VALUES (1, 'A001', 'Tela azul', 4.5, 10, 3), (2, 'B002', 'Botones', 0.5, 80, 0)")
        Ejecutar("INSERT INTO articulos_lin_alm (id_articulo, almacen, st_fisico) VALUES (1, 'PRINCIPAL', 12), (2, 'PRINCIPAL', 70)")
        Ejecutar("INSERT INTO articulos_lin_alm_temp (f_inventario) VALUES ('" & New Date(2026, 11, 30).ToShortDateString & "')")
    End Sub

    ''' <summary>
    ''' Opens the history screen and runs DoEvents, so the messages queued by Show are handled
    ''' before a test reads any control.
    ''' </summary>
    Private Function Abrir(ByVal consumoInterno As Boolean) As frmMovimientos
        Dim frm As New frmMovimientos(consumoInterno, "Movimientos")
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Test>
    Public Sub AlAbrirSeCreaLaLeyendaYNoHayFiltro()
        Dim frm = Abrir(False)
        ' A Tag of -1 is the no-product-filter state, and the undo-filter test expects the same
        ' value after cmdDeshacerFiltro.
        Assert.AreEqual(-1, frm.lblNomProducto.Tag)
        Assert.AreEqual(Date.Today, frm.dtpDesde.Value.Date)
        ' The legend is a child control named leycmdEntradas inside cmdEntradas. Reading its
        ' colour proves it was created.
        Assert.AreEqual(Color.PaleGreen, frm.cmdEntradas.Controls("leycmdEntradas").BackColor)
    End Sub

    <Test>
    Public Sub UnTipoDeMovimientoSeCargaHastaElFinalConSuConsultaVacia()
        ' La consulta de movimientos es una cadena vacía en el código: no trae filas.
        Dim frm = Abrir(False)
        ' Pressing Stock first means gridStock's visibility is checked after a change of view, not
        ' just in its opening state.
        frm.cmdStock.PerformClick()
        frm.cmdVentas.PerformClick()
        Assert.IsTrue(frm.gridStock.Visible)
        Assert.AreEqual(0, frm.gridStock.Rows.Count)
    End Sub

    <Test>
    Public Sub ElStockActualValoraCadaProductoASuCoste()
        DatosDePrueba()
        Dim frm = Abrir(False)
        frm.cmdStock.PerformClick()
        Assert.IsTrue(frm.frStockActual.Visible)
        ' Botones is expected first and valued at 80 × 0.5 = 40. The total of 85 adds Tela azul's
        ' 10 × 4.5 = 45, so both figures match st_tienda times coste rather than the 12 and 70
        ' held in articulos_lin_alm.
        Assert.AreEqual(2, frm.gridStockActual.Rows.Count)
        Assert.AreEqual("Botones", frm.gridStockActual.Rows(0).Cells("ProductoActual").Value)
        Assert.AreEqual(40.0, frm.gridStockActual.Rows(0).Cells("Valor").Value)
        Assert.AreEqual(FormatNumber(85, 2), frm.txtTotal.Text)
    End Sub

    <Test>
    Public Sub LaValoracionDeInventariosComparaElStockGuardadoConElActual()
        DatosDePrueba()
        Dim frm = Abrir(False)
        ' Row 1 is Tela azul at 12 × 4.5 = 54 from st_fisico. The previous total is 54 + 70 × 0.5
        ' = 89, and the current total of 85 is the st_tienda valuation from the stock test.
        frm.cmdValInventarios.PerformClick()
        Assert.IsTrue(frm.frValInventarios.Visible)
        Assert.AreEqual(New Date(2026, 11, 30).ToShortDateString, frm.gridInv.Rows(1).Cells("fechaInv").Value)
        Assert.AreEqual(54.0, frm.gridInv.Rows(1).Cells("DataGridViewTextBoxColumn6").Value)
        Assert.AreEqual(FormatNumber(89, 2), frm.txtTotalAnterior.Text)
        Assert.AreEqual(FormatNumber(85, 2), frm.txtTotalActual.Text)
    End Sub

    <Test>
    Public Sub LaFechaDeInventarioEsLaDelUltimoComenzado()
        ' Un inventario anterior cuya fecha, como texto, va detrás de la de hoy.
        DatosDePrueba()
        ' Steps back from yesterday until the date's short-date text sorts after today's by
        ' ordinal comparison. If the inventory date were chosen by text order, this older
        ' inventory would win, so the final assertion can only pass if the inventory begun through
        ' the stock screen today is taken.
        Dim anterior As Date = Date.Today.AddDays(-1)
        While String.CompareOrdinal(anterior.ToShortDateString, Date.Today.ToShortDateString) <= 0
            anterior = anterior.AddDays(-1)
        End While
        Ejecutar("INSERT INTO articulos_lin_alm_temp (f_inventario) VALUES ('" & anterior.ToShortDateString & "')")
        Dim stock As frmStockBase = Inicio.PantallaStock(1, "Recepcion")
        stock.Show()
        ' The confirmation is modal and PerformClick blocks until it closes, so the responder's
        ' timer must start before the click. It ticks inside the dialog's message loop and presses
        ' Aceptar.
        ResponderVentana("Aceptar")
        stock.cmdComenzarInventario.PerformClick()
        Dim frm = Abrir(False)
        frm.cmdValInventarios.PerformClick()
        Assert.AreEqual(Date.Now.ToShortDateString, frm.gridInv.Rows(0).Cells("fechaInv").Value)
    End Sub

    <Test>
    Public Sub UnCosteConDecimalesSeMuestraTalCual()
        ' One article with coste 3.9 and no codigo. As the only row, it sits at index 0 in both
        ' the stock grid and the inventory grid, and 3.9 must appear unchanged in both.
        Ejecutar("INSERT INTO articulos (id_articulo, nombre, coste, st_tienda) VALUES (3, 'Hilo', 3.9, 1)")
        Ejecutar("INSERT INTO articulos_lin_alm (id_articulo, almacen, st_fisico) VALUES (3, 'PRINCIPAL', 1)")
        Dim frm = Abrir(False)
        frm.cmdStock.PerformClick()
        Assert.AreEqual(3.9, frm.gridStockActual.Rows(0).Cells("CosteActual").Value)
        frm.cmdValInventarios.PerformClick()
        Assert.AreEqual(3.9, frm.gridInv.Rows(0).Cells("Coste_Actual").Value)
    End Sub

    <Test>
    Public Sub ImprimirLaValoracionLaDejaEnInformesYAbreElInforme()
        DatosDePrueba()
        ' Informes.db is created next to Stock.db in the temporary folder that the setup registers
        ' as DataDirectory. Its tables come from the Informes.sql script copied with the tests.
        Using sqlite As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Informes.db"))
            sqlite.Open()
            Call New SqliteCommand(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "Informes.sql")), sqlite).ExecuteNonQuery()
        End Using
        Dim frm = Abrir(False)
        frm.cmdStock.PerformClick()
        frm.cmdImprimirValStock.PerformClick()
        ' Single fails unless exactly one frmGrafico is open. Its first report row must repeat the
        ' grid's first line: Botones, valued at 80 × 0.5 = 40.
        Dim grafico As frmGrafico = Application.OpenForms.OfType(Of frmGrafico).Single()
        Assert.AreEqual(2, grafico.InformesDataSet.Tables("Informes").Rows.Count)
        Assert.AreEqual("Botones", grafico.InformesDataSet.Tables("Informes").Rows(0)("Texto2"))
        Assert.AreEqual(40.0, grafico.InformesDataSet.Tables("Informes").Rows(0)("Numerico3"))
    End Sub

    <Test>
    Public Sub PulsarUnaFilaFiltraPorSuProductoYDeshacerQuitaElFiltro()
        Dim frm = Abrir(False)
        ' A row added by hand with Producto "7" avoids the need for movement data. OnCellClick is
        ' protected, so it is invoked through reflection to raise CellClick for cell (0, 0), as a
        ' mouse click would.
        frm.gridStock.Rows(frm.gridStock.Rows.Add()).Cells("Producto").Value = "7"
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.gridStock, {New DataGridViewCellEventArgs(0, 0)})
        ' The Tag takes the cell's value as the string "7", while undoing the filter puts back the
        ' integer -1.
        Assert.AreEqual("7", frm.lblNomProducto.Tag)
        Assert.IsTrue(frm.lblNomProducto.Visible)
        Assert.IsFalse(frm.cmdBuscar.Visible)
        frm.cmdDeshacerFiltro.PerformClick()
        Assert.AreEqual(-1, frm.lblNomProducto.Tag)
        Assert.IsTrue(frm.cmdBuscar.Visible)
    End Sub

    <Test>
    Public Sub BuscarPorCodigoTomaLasFechasDeLaBusqueda()
        ' La consulta del producto es una cadena vacía en el código: no encuentra ninguno.
        Dim frm = Abrir(False)
        ' The search date is set before the code is typed, so the test can check that dtpDesde
        ' takes dtpBuscarDesde's value once the code starts a search.
        frm.dtpBuscarDesde.Value = New Date(2026, 1, 5)
        frm.txtcodigo.Text = "A001"
        Assert.AreEqual(New Date(2026, 1, 5), frm.dtpDesde.Value.Date)
        Assert.AreEqual(-1, frm.lblNomProducto.Tag)
    End Sub

    <Test>
    Public Sub ReducirLaResolucionAchicaLaPantalla()
        Dim frm = Abrir(False)
        Dim ancho As Integer = frm.Width
        ' Only the direction is checked: Button4 must leave the form narrower than its opening
        ' width.
        frm.Button4.PerformClick()
        Assert.Less(frm.Width, ancho)
    End Sub

    <Test>
    Public Sub UnManualQueNoSePuedeAbrirDejaLaPantallaComoEstaba()
        Dim frm = Abrir(False)
        ' The manual path is built from StartupPath, a Manuales folder and the lowercased title.
        ' An empty file sits there in place of a readable PDF, and the Finally block deletes it so
        ' later tests do not find it.
        Dim manual As String = Path.Combine(Application.StartupPath, "Manuales", LCase(frm.lblTitulo.Text) & ".pdf")
        Directory.CreateDirectory(Path.GetDirectoryName(manual))
        File.WriteAllText(manual, "")
        Try
            frm.cmd_Ayuda.PerformClick()
            Assert.IsTrue(frm.Visible)
        Finally
            File.Delete(manual)
        End Try
    End Sub

    <Test>
    Public Sub SalirCierraYLaPantallaSePuedeAbrirDeNuevo()
        ' Instance is the shared accessor. Once cmd_Salir has disposed the form, a second call
        ' must build a new object rather than return the disposed one.
        Dim frm = frmMovimientos.Instance(False, "Movimientos")
        frm.Show()
        frm.cmd_Salir.PerformClick()
        Assert.IsTrue(frm.IsDisposed)
        Dim otra = frmMovimientos.Instance(False, "Movimientos")
        Assert.AreNotSame(frm, otra)
        otra.Show()
        otra.Close()
    End Sub
End Class
