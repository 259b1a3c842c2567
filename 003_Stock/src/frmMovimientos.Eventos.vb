Imports System.Data.OleDb
Imports Utilidades

Partial Public Class frmMovimientos
    Inherits System.Windows.Forms.Form

    'Color de las filas de cada tipo de movimiento; el índice es el tipo, que guarda el Tag de su botón
    Private coloresMovimiento() As Color = {Color.White, Color.PaleGreen, Color.LightSkyBlue, Color.LightSalmon, Color.Khaki, Color.Plum, Color.LightCoral, Color.PaleTurquoise, Color.Wheat, Color.LightPink}

#Region "Carga del formulario"

    Private Sub frmMovimientos_Load(sender As Object, e As EventArgs) Handles Me.Load
        formatoFecha = "yyyy-MM-dd"
        'Las listas de botones y las conexiones son las creadas con el formulario
        botones = botonesLeyenda
        BotonesBusqueda = botones
        conexion = conexionFormulario
        BD = conexion
        cmdLimpiar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Leyenda de colores de la tabla: una franja del color de sus filas bajo cada botón de movimiento.
    ''' </summary>
    Private Sub CrearBotones()
        For Each boton As Button In New Button() {cmdEntradas, cmdVentas, cmdDevVentas, cmdRegularizaciones, cmdInventarios, cmdDevProv, cmdTraspasos, cmdDevConsumo, cmdBajaConsumo}
            Dim leyenda As New Button
            leyenda.Name = "ley" & boton.Name
            leyenda.Enabled = False
            leyenda.FlatStyle = FlatStyle.Flat
            leyenda.BackColor = coloresMovimiento(CInt(boton.Tag))
            leyenda.Dock = DockStyle.Bottom
            leyenda.Height = 6
            boton.Controls.Add(leyenda)
            botones.Add(leyenda)
        Next
    End Sub

    Private Sub frmMovimientos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Al cerrar se libera la instancia, para que Instance abra un formulario nuevo
        instancia = Nothing
    End Sub

#End Region

#Region "Movimientos"

    ''' <summary>
    ''' Añade a la tabla los movimientos del tipo del botón pulsado, con el color de ese tipo.
    ''' </summary>
    Private Sub cmdMovimiento_Click(sender As Object, e As EventArgs) Handles cmdEntradas.Click, cmdVentas.Click, cmdDevVentas.Click, cmdRegularizaciones.Click, cmdInventarios.Click, cmdDevProv.Click, cmdTraspasos.Click, cmdDevConsumo.Click, cmdBajaConsumo.Click
        gridStock.Visible = True
        CargarMovimientos(sender, coloresMovimiento(CInt(sender.Tag)), CInt(sender.Tag))
    End Sub

    ''' <summary>
    ''' Carga de nuevo todos los tipos de movimiento, en el orden de la búsqueda por código.
    ''' </summary>
    Private Sub RecargarMovimientos()
        For Each boton As Button In New Button() {cmdEntradas, cmdVentas, cmdRegularizaciones, cmdDevVentas, cmdInventarios, cmdDevProv, cmdDevConsumo, cmdTraspasos, cmdBajaConsumo}
            boton.PerformClick()
        Next
    End Sub

    'Filtra los movimientos por el producto de la fila pulsada
    Private Sub gridStock_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridStock.CellClick
        If e.RowIndex > -1 Then
            codProducto = CStr(gridStock.Rows(e.RowIndex).Cells("Producto").Value)
            filtrado = True
            gridStock.Rows.Clear()
            lblNomProducto.Tag = codProducto
            lblNomProducto.Text = ObtenerNombreProducto(conexion, codProducto)
            lblNomProducto.Visible = True
            cmdBuscar.Visible = False
            RecargarMovimientos()
        End If
    End Sub

    Private Sub cmdDeshacerFiltro_Click(sender As Object, e As EventArgs) Handles cmdDeshacerFiltro.Click
        filtrado = False
        gridStock.Rows.Clear()
        lblNomProducto.Text = ""
        lblNomProducto.Tag = -1
        lblNomProducto.Visible = False
        cmdBuscar.Visible = True
        RecargarMovimientos()
    End Sub

#End Region

#Region "Stock actual y valoración de inventarios"

    ''' <summary>
    ''' Stock actual de cada producto, valorado a su coste, y el total de la valoración.
    ''' </summary>
    Private Sub cmdStock_Click(sender As Object, e As EventArgs) Handles cmdStock.Click
        gridStock.Visible = False
        frValInventarios.Visible = False
        frStockActual.Visible = True
        gridStockActual.Rows.Clear()
        Dim total As Double = 0
        Dim lector As DataTableReader = conexion.ConsultaBD_DataTableReader("SELECT id_articulo, codigo, nombre, coste FROM articulos ORDER BY nombre")
        While lector.Read()
            Dim stock As Double = Globales.ObtenerStockProducto(conexion, CLng(lector("id_articulo")))
            Dim coste As Double = IIf(IsDBNull(lector("coste")), 0, lector("coste"))
            With gridStockActual.Rows(gridStockActual.Rows.Add())
                .Cells("Codigo").Value = lector("codigo")
                .Cells("ProductoActual").Value = lector("nombre")
                .Cells("Stock").Value = stock
                .Cells("ConsInterno").Value = Funciones.CentralInt(CLng(lector("id_articulo")))
                .Cells("CosteActual").Value = coste
                .Cells("Valor").Value = Math.Round(stock * coste, numDecimales)
            End With
            total += stock * coste
        End While
        lector.Close()
        txtTotal.Text = FormatNumber(total, numDecimales)
    End Sub

    ''' <summary>
    ''' Valoración de inventarios: por producto, las existencias físicas guardadas en el almacén y
    ''' las actuales, cada una valorada a su coste, con la fecha del último inventario y los totales.
    ''' </summary>
    Private Sub cmdValInventarios_Click(sender As Object, e As EventArgs) Handles cmdValInventarios.Click
        gridStock.Visible = False
        frStockActual.Visible = False
        frValInventarios.Visible = True
        gridInv.Rows.Clear()
        totalAnterior = 0
        totalActual = 0
        Dim fechaInventario As Object = ""
        ' Las fechas se guardan como texto: la última se busca comparándolas como fechas.
        Dim lector As DataTableReader = conexion.ConsultaBD_DataTableReader("SELECT f_inventario FROM " & Cte_Tablas.TablaArticulos_Lin_Alm_Temp)
        While lector.Read()
            If Not IsDBNull(lector("f_inventario")) AndAlso (fechaInventario = "" OrElse CDate(lector("f_inventario")) > CDate(fechaInventario)) Then fechaInventario = lector("f_inventario")
        End While
        lector.Close()
        lector = conexion.ConsultaBD_DataTableReader("SELECT articulos.id_articulo, articulos.nombre, articulos.coste, SUM(articulos_lin_alm.st_fisico) AS st_fisico FROM articulos INNER JOIN articulos_lin_alm ON articulos_lin_alm.id_articulo = articulos.id_articulo GROUP BY articulos.id_articulo, articulos.nombre, articulos.coste ORDER BY articulos.nombre")
        While lector.Read()
            Dim stockAnterior As Double = IIf(IsDBNull(lector("st_fisico")), 0, lector("st_fisico"))
            Dim stockActual As Double = Globales.ObtenerStockProducto(conexion, CLng(lector("id_articulo")))
            Dim coste As Double = IIf(IsDBNull(lector("coste")), 0, lector("coste"))
            With gridInv.Rows(gridInv.Rows.Add())
                .Cells("DataGridViewTextBoxColumn2").Value = lector("nombre")
                .Cells("fechaInv").Value = fechaInventario
                .Cells("Stock_ant").Value = stockAnterior
                .Cells("DataGridViewTextBoxColumn5").Value = coste
                .Cells("DataGridViewTextBoxColumn6").Value = Math.Round(stockAnterior * coste, numDecimales)
                .Cells("Stock_Actual").Value = stockActual
                .Cells("CInterno_Actual").Value = Funciones.CentralInt(CLng(lector("id_articulo")))
                .Cells("Coste_Actual").Value = coste
                .Cells("Valor_Actual").Value = Math.Round(stockActual * coste, numDecimales)
            End With
            totalAnterior += stockAnterior * coste
            totalActual += stockActual * coste
        End While
        lector.Close()
        txtTotalAnterior.Text = FormatNumber(totalAnterior, numDecimales)
        txtTotalActual.Text = FormatNumber(totalActual, numDecimales)
    End Sub

    ''' <summary>
    ''' Imprime la valoración del stock: deja sus filas en la tabla Informes de la base de datos de
    ''' informes y abre el informe tras la pantalla de espera, colocados sobre el panel del stock.
    ''' </summary>
    Private Sub cmdImprimirValStock_Click(sender As Object, e As EventArgs) Handles cmdImprimirValStock.Click
        Using conexionInformes As New OleDbConnection(My.MySettings.Default.InformesConnectionString)
            conexionInformes.Open()
            Call New OleDbCommand("DELETE FROM Informes", conexionInformes).ExecuteNonQuery()
            For Each fila As DataGridViewRow In gridStockActual.Rows
                Dim comando As New OleDbCommand("INSERT INTO Informes (Texto1, Texto2, Numerico1, Numerico2, Numerico3) VALUES (?, ?, ?, ?, ?)", conexionInformes)
                For Each columna As String In New String() {"Codigo", "ProductoActual", "Stock", "CosteActual", "Valor"}
                    comando.Parameters.AddWithValue("?", fila.Cells(columna).Value)
                Next
                comando.ExecuteNonQuery()
            Next
        End Using
        Dim posReporte As Point = New Point(Me.Left + frHijo.Left + frStockActual.Left, Me.Top + fr_cabecera.Top + frHijo.Top + frStockActual.Top)
        Dim frmGrf As frmGrafico
        Dim frmEsp As New frmEspera(conexionGlobal, posReporte, frStockActual.Size, objColorear, objRedimensionar, idioma)
        frmEsp.ShowDialog()
        frmGrf = New frmGrafico
        frmGrf.ReportViewer1.LocalReport.ReportEmbeddedResource = "Stock.Report1.rdlc"
        frmGrf.Show()
    End Sub

#End Region

#Region "Cabecera"

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub cmd_Ayuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click
        Global_Renamed.gAyudas.AbrirAyuda("", System.Windows.Forms.Application.StartupPath & "\Manuales\" & LCase(Replace(Me.lblTitulo.Text, "Compras", "")) & ".pdf")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        objRedimensionar.ReducirResolucion(Me)
    End Sub

#End Region

End Class
