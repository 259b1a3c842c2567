' Runs the touch-panel side of the stock form. Two touch panels list suppliers or sections as
' coloured buttons, and pressing one fills grid_Stock with the matching articles. Clicking a grid
' row copies that article into the edit fields, keeps its id in id_stockLin, and hides the
' internal-consumption controls when elegirOpcion.accionStock calls for it. The focus and key
' handlers then move entry between the units boxes and btnAceptar_Click, while cmdCancelar hides
' the edit frames. The frame colour must be set before any buttons are built, and the grid cells
' read on a row click are the aliases that ListarArticulos selects.
Imports Utilidades
Imports PanelTactil

Partial Public Class frmStockBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by the row-click and key handlers. On a row click, 7, 8 or 9 send focus to the
    ''' internal-consumption units box. With 1 or 4, Enter in text_Unidades can move on to that box.
    ''' </summary>
    Friend tecla_pulsada As Integer              'Para saber cual ha sido la tecla pulsada en el padre 'frmStock'
    ''' <summary>
    ''' Used for the supplier and section queries and for the internal-code lookup. ListarArticulos
    ''' calls the unqualified ConsultaBD_DataTableReader instead.
    ''' </summary>
    Dim oConexion As ConexionBD = BD_Local
    ''' <summary>
    ''' Id of the article picked in the grid. After a cancel it holds -1, meaning no article is
    ''' being edited.
    ''' </summary>
    Dim id_stockLin As Long
    ''' <summary>
    ''' Declared as String, so the -1 and line ids stored in grid_Stock_CellClick are kept as text
    ''' and converted back for the &gt; -1 test.
    ''' </summary>
    Dim linea_seleccionada As String
    Dim colorMarcoPanelTactil As Color

#Region "--------------------------------PanelTactil---------------------------------------"
    ''****************************************************************
    '*   PARTE CON EL PANELTACTIL
    '*
    '****************************************************************

    '*******************PanelTactil**********************************

    Private Sub cmdProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProveedor.Click
        ' Only one of the two panels shows at a time, and these two buttons swap which one it is.
        panelSeccion.Visible = False
        panelProveedor.Visible = True
    End Sub

    Private Sub cmdSecciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSecciones.Click
        panelSeccion.Visible = True
        panelProveedor.Visible = False
    End Sub

    ''' <summary>
    ''' Los botones de los paneles llevan el color de marco de botón del TPV.
    ''' </summary>
    Private Sub ConfigurarPanelSeccion()
        ' Must come before mostrarSecciones, which copies colorMarcoPanelTactil into each button
        ' as it creates it.
        colorMarcoPanelTactil = ColorFoco
        mostrarSecciones()
    End Sub

    Private Sub ConfigurarPanelProveedor()
        ' The same order applies here: mostrarProveedores reads the frame colour for every button
        ' it builds.
        colorMarcoPanelTactil = ColorFoco
        mostrarProveedores()
    End Sub

    Private Sub mostrarProveedores()
        Dim f As Integer = 0
        Dim lisObj As New List(Of Object)
        Dim dtrProveedores As DataTableReader
        dtrProveedores = oConexion.ConsultaBD_DataTableReader("SELECT cod_proveedor, nombre, color, nombrefiscal, direccion, telefono FROM proveedor ORDER BY cod_proveedor")

        objpanel_Prov = New ObjetoPanel
        Dim n As Integer
        n = f Mod 4
        objpanel_Prov.VisibleLabel = False
        objpanel_Prov.ColorBoton = Me.ObtenerColorPanelTactil(n)
        objpanel_Prov.AlineacionTextoLabel = ContentAlignment.MiddleCenter
        objpanel_Prov.ColorLetraLabel = lblTitulo.ForeColor
        objpanel_Prov.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
        objpanel_Prov.FuenteTextoBoton = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        objpanel_Prov.TextoBoton = "TODOS"
        objpanel_Prov.Anchor = (AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right + AnchorStyles.Bottom)
        objpanel_Prov.Valor = Nothing
        objpanel_Prov.ColorMarcoBoton = colorMarcoPanelTactil
        AddHandler objpanel_Prov.ClickBoton, AddressOf presionarBoton_CodProv
        lisObj.Add(objpanel_Prov)
        f = f + 1
        Do While dtrProveedores.Read() = True
            objpanel_Prov = New ObjetoPanel
            objpanel_Prov.VisibleLabel = False
            If dtrProveedores("color").ToString.Length > 0 Then
                ' The stored colour is an integer ARGB value. Rebuilding it with alpha 255 makes
                ' the button opaque whatever alpha the stored number carries. A value that is not
                ' numeric makes CInt throw.
                objpanel_Prov.ColorBoton = Global.System.Drawing.Color.FromArgb(255, Global.System.Drawing.Color.FromArgb(CInt(dtrProveedores("color"))))
            Else
                ' Suppliers with no colour cycle through the slots by position. The third button
                ' overall (f = 2) gets slot 2, and the fifth (f = 4) wraps to slot 0.
                n = f Mod 4
                objpanel_Prov.ColorBoton = Me.ObtenerColorPanelTactil(n)
            End If
            objpanel_Prov.AlineacionTextoLabel = ContentAlignment.MiddleCenter
            objpanel_Prov.ColorLetraLabel = lblTitulo.ForeColor
            objpanel_Prov.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objpanel_Prov.FuenteTextoBoton = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            objpanel_Prov.TextoBoton = dtrProveedores("nombre")
            objpanel_Prov.Anchor = (AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right + AnchorStyles.Bottom)

            ' The whole supplier record goes on the button, so the click handler reads the code
            ' from it without another query.
            Dim cProv As New cValorProv(dtrProveedores("cod_proveedor").ToString, dtrProveedores("nombre").ToString, dtrProveedores("nombrefiscal").ToString, dtrProveedores("direccion").ToString, dtrProveedores("telefono").ToString)
            objpanel_Prov.Valor = cProv
            objpanel_Prov.ColorMarcoBoton = colorMarcoPanelTactil
            AddHandler objpanel_Prov.ClickBoton, AddressOf presionarBoton_CodProv
            lisObj.Add(objpanel_Prov)
            f = f + 1
        Loop
        dtrProveedores.Close()

        panelProveedor.MostrarLista(lisObj)
    End Sub

    ''' <summary>
    ''' Same construction as mostrarProveedores, for sections ordered by name and with TODAS as the
    ''' first button. The query selects every column, and each row supplies cod_seccion, nombre,
    ''' nombrefiscal, direccion and telefono.
    ''' </summary>
    Private Sub mostrarSecciones()
        Dim f As Integer = 0
        Dim lisObj As New List(Of Object)
        Dim dtrSecciones As DataTableReader
        dtrSecciones = oConexion.ConsultaBD_DataTableReader("SELECT * FROM seccion ORDER BY nombre")

        objpanel_Secc = New ObjetoPanel
        Dim n As Integer
        n = f Mod 4
        objpanel_Secc.VisibleLabel = False
        objpanel_Secc.ColorBoton = Me.ObtenerColorPanelTactil(n)
        objpanel_Secc.AlineacionTextoLabel = ContentAlignment.MiddleCenter
        objpanel_Secc.ColorLetraLabel = lblTitulo.ForeColor
        objpanel_Secc.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
        objpanel_Secc.FuenteTextoBoton = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        objpanel_Secc.TextoBoton = "TODAS"
        objpanel_Secc.ColorMarcoBoton = colorMarcoPanelTactil
        objpanel_Secc.Anchor = (AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right + AnchorStyles.Bottom)
        objpanel_Secc.Valor = Nothing
        AddHandler objpanel_Secc.ClickBoton, AddressOf PulsadoBoton_Secc
        lisObj.Add(objpanel_Secc)
        f = f + 1
        Do While dtrSecciones.Read() = True
            objpanel_Secc = New ObjetoPanel
            objpanel_Secc.VisibleLabel = False
            If dtrSecciones("color").ToString.Length > 0 Then
                objpanel_Secc.ColorBoton = Global.System.Drawing.Color.FromArgb(255, Global.System.Drawing.Color.FromArgb(CInt(dtrSecciones("color"))))
            Else
                n = f Mod 4
                objpanel_Secc.ColorBoton = Me.ObtenerColorPanelTactil(n)
            End If
            objpanel_Secc.AlineacionTextoLabel = ContentAlignment.MiddleCenter
            objpanel_Secc.ColorLetraLabel = lblTitulo.ForeColor
            objpanel_Secc.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objpanel_Secc.FuenteTextoBoton = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            objpanel_Secc.TextoBoton = dtrSecciones("nombre")
            objpanel_Secc.ColorMarcoBoton = colorMarcoPanelTactil
            objpanel_Secc.Anchor = (AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right + AnchorStyles.Bottom)

            Dim cSecc As New cValorSecc(dtrSecciones("cod_seccion").ToString, dtrSecciones("nombre").ToString, dtrSecciones("nombrefiscal").ToString, dtrSecciones("direccion").ToString, dtrSecciones("telefono").ToString)
            objpanel_Secc.Valor = cSecc
            AddHandler objpanel_Secc.ClickBoton, AddressOf PulsadoBoton_Secc
            lisObj.Add(objpanel_Secc)
            f = f + 1
        Loop
        dtrSecciones.Close()

        panelSeccion.MostrarLista(lisObj)
    End Sub

    ''' <summary>
    ''' Each case from 0 to 3 returns the same ObtenercolorHijo colour. A value outside 0–3 matches
    ''' no case and returns the default Color. Both callers pass f Mod 4 with f never negative, so
    ''' the value stays within 0–3.
    ''' </summary>
    Private Function ObtenerColorPanelTactil(ByVal c As Object) As Color

        Select Case c
            Case 0
                ObtenerColorPanelTactil = elegirOpcion.oColores.ObtenercolorHijo
            Case 1
                ObtenerColorPanelTactil = elegirOpcion.oColores.ObtenercolorHijo
            Case 2
                ObtenerColorPanelTactil = elegirOpcion.oColores.ObtenercolorHijo
            Case 3
                ObtenerColorPanelTactil = elegirOpcion.oColores.ObtenercolorHijo
        End Select

    End Function


    Private Sub presionarBoton_CodProv(ByVal sender As System.Object, ByVal e As System.Object)
        Dim objpanel As ObjetoPanel
        objpanel = e
        Dim sCodProv As String
        If objpanel.Valor Is Nothing Then
            sCodProv = "t"
        Else
            Dim c As cValorProv = objpanel.Valor
            sCodProv = c.codigo_proveedor
        End If
        MostrarDatosArecodificar("codProveedor", sCodProv)
    End Sub

    ''' <summary>
    ''' Works like presionarBoton_CodProv for section buttons, filtering on codSeccion.
    ''' </summary>
    Private Sub PulsadoBoton_Secc(ByVal sender As System.Object, ByVal e As System.Object)
        Dim objpanel As ObjetoPanel
        objpanel = e
        Dim sCodSecc As String
        If objpanel.Valor Is Nothing Then
            sCodSecc = "t"
        Else
            Dim c As cValorSecc = objpanel.Valor
            sCodSecc = c.codigo_seccion
        End If
        MostrarDatosArecodificar("codSeccion", sCodSecc)
    End Sub

    'Campo y código de la última lista de artículos, para volver a cargarla tras un movimiento
    Dim campoListado, codigoListado As String

    ''' <summary>
    ''' Lista en la rejilla los artículos del proveedor o de la sección elegidos ("t": todos).
    ''' </summary>
    Private Sub MostrarDatosArecodificar(ByVal campo As String, ByVal codigo As String)
        campoListado = campo
        codigoListado = codigo
        ' The code is bound to both placeholders. For "t", the first test 't' = 't' is true and
        ' every article is listed. For a code such as "12" that test fails, and only rows with
        ' that supplier or section code remain. Any campo other than codProveedor filters on
        ' cod_seccion.
        ListarArticulos("? = 't' OR " & IIf(campo = "codProveedor", "articulos.cod_proveedor", "articulos.cod_seccion") & " = ?", codigo, codigo)
    End Sub

    ''' <summary>
    ''' Rellena la rejilla con las columnas que lee la selección de una fila.
    ''' </summary>
    Private Sub ListarArticulos(ByVal condicion As String, ByVal ParamArray valores() As Object)
        ' The column aliases match the cell names that grid_Stock_CellClick reads.
        ' id_linea_albaran is always NULL here, and coste_dev and pre_v_dev repeat coste and
        ' precio. The LEFT JOIN keeps articles with no supplier and shows their supplier name as
        ' an empty string. The values fill the ? marks in order.
        Dim tabla As New DataTable
        tabla.Load(ConsultaBD_DataTableReader("SELECT articulos.id_articulo, articulos.codigo AS msgArticulo, articulos.nombre, IFNULL(proveedor.nombre, '') AS proveedor, articulos.st_tienda AS st_fisico, articulos.coste AS cost, articulos.precio AS pre_v, articulos.st_central_int AS ""$st_Ci"", NULL AS id_linea_albaran, articulos.coste AS coste_dev, articulos.precio AS pre_v_dev " &
            "FROM articulos LEFT JOIN proveedor ON proveedor.cod_proveedor = articulos.cod_proveedor WHERE " & condicion & " ORDER BY articulos.nombre", valores))
        grid_Stock.DataSource = tabla
        ' No row starts selected, so the edit fields fill only after an explicit click.
        grid_Stock.ClearSelection()
    End Sub

    '****************************************************************
    '*   FIN DE LA PARTE CON EL PANELTACTIL
    '*
    '****************************************************************
#End Region
#Region "--------------------------Mostrar datos de la seleccionada-------------------------------------"
    Private Sub grid_Stock_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid_Stock.CellClick
        ' A click on the column header arrives with RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            Dim row As DataGridViewRow = Me.grid_Stock.Rows(e.RowIndex)
            Dim cod_interno As String
            cod_interno = elegirOpcion.obtenerCodigoInterno(oConexion, CLng(row.Cells("id_articulo").Value))

            ' When the article has an internal code, it goes in the barcode box instead of the
            ' article code.
            If cod_interno.Length > 0 Then
                txtCodBarras.Text = cod_interno
            Else
                txtCodBarras.Text = row.Cells("msgArticulo").Value
            End If
            txtNomProd.Text = row.Cells("nombre").Value
            txtProveedor.Text = row.Cells("proveedor").Value
            txtStocActual.Text = row.Cells("st_fisico").Value
            txtCoste.Text = row.Cells("cost").Value
            txtPrecio.Text = row.Cells("pre_v").Value
            ' Units, internal-consumption units and notes start empty for each new pick. Stock,
            ' cost and price come from the row.
            text_Unidades.Text = "0"
            txtObs.Text = ""
            ' A NULL internal central stock shows as 0.
            txtStockCInt.Text = IIf(IsDBNull(row.Cells("$st_Ci").Value), "0", row.Cells("$st_Ci").Value)
            txt_udCI.Text = "0"
            frDatos.Visible = True
            frBotones.Visible = True
            id_stockLin = CLng(row.Cells("id_articulo").Value)  'Guardar el id del articulos
            If tecla_pulsada = 7 Or tecla_pulsada = 9 Or tecla_pulsada = 8 Then
                txt_udCI.Focus()
            Else
                text_Unidades.Focus()
            End If

            ' For these actions the internal-consumption and transfer controls are hidden.
            ' Recepcion must match exactly, while the other words only need to appear somewhere in
            ' accionStock. All of these tests are case-sensitive.
            If elegirOpcion.accionStock = "Recepcion" Or elegirOpcion.accionStock.Contains("albaran") Or elegirOpcion.accionStock.Contains("factura") = True Or elegirOpcion.accionStock.Contains("pedido") Or _
               elegirOpcion.accionStock.Contains("presupuesto") Or elegirOpcion.accionStock.Contains("devolucion") Or elegirOpcion.accionStock.Contains("Stock Inicial") Or _
               elegirOpcion.accionStock.Contains("abono") Or elegirOpcion.accionStock.Contains("regularizacion") Then 'Si es alto y baja o alta y baja no sale inventario
                txtStockCInt.Visible = False : txt_udCI.Visible = False
                Label11.Visible = False : lbldevCi.Visible = False
                lblTraspaso.Visible = False : Label10.Visible = False
                frConsumoInterno.Visible = False
            End If

            ' Set to "-1" first, so actions outside the next test keep the cost and price already
            ' copied from the row.
            linea_seleccionada = -1
            If elegirOpcion.accionStock.Contains("devolucion") Or elegirOpcion.accionStock.Contains("factura") Or elegirOpcion.accionStock.Contains("pedido") Or _
                elegirOpcion.accionStock.Contains("albaran") Then    'Si es devolucion al proveedor ---> No actualizamos el Coste ya que es la compra
                ' A NULL line id becomes "0", which still passes the > -1 test. Rows from
                ' ListarArticulos always have a NULL line id, so cost and price are reloaded from
                ' coste_dev and pre_v_dev, which that query fills from the same coste and precio.
                linea_seleccionada = IIf(IsDBNull(row.Cells("id_linea_albaran").Value), "0", row.Cells("id_linea_albaran").Value)
                If linea_seleccionada > -1 Then
                    txtCoste.Text = row.Cells("coste_dev").Value
                    txtPrecio.Text = row.Cells("pre_v_dev").Value   'Si existe id_linea_albaran en su vcolumna oculta ---> obtener los datos de coste y precio que tenia el articulo en el albaran de proveedor
                End If
            End If
        End If
    End Sub
#End Region
#Region "---------------------------------Control FOCUS y KEYPRESS-----------------------------------"

    Private Sub Campos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles text_Unidades.GotFocus, txt_udCI.GotFocus, txtCoste.GotFocus, txtObs.GotFocus, txtPrecio.GotFocus, txtCodigo.GotFocus, txtnombre.GotFocus
        ' sender is late bound; every control in the Handles list is a TextBox.
        sender.BackColor = elegirOpcion.oColores.ObtenerColor_Foco  'Color de foco para el textbox recibido.
    End Sub
    Private Sub Campos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles text_Unidades.KeyPress, txt_udCI.KeyPress
        ' Keys.Enter converted to a char is the carriage return, the character Enter produces.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' With key 1 or 4, in the units box, and with one of these exact accionStock values,
            ' Enter moves on to the internal-consumption units. In every other case Enter accepts
            ' the line through btnAceptar_Click, passing Nothing as the event args.
            If ((tecla_pulsada = 4 Or tecla_pulsada = 1) And sender.Name = "text_Unidades") And (elegirOpcion.accionStock = "alb. cliente" Or elegirOpcion.accionStock = "factura transp." Or elegirOpcion.accionStock = "factura rectif." Or elegirOpcion.accionStock = "factura simple" Or elegirOpcion.accionStock = "albaran Transport") Then 'Cuando introduces cantidad (que sales a la calle) pasar a uds. en ci       
                txt_udCI.Focus()
            Else
                btnAceptar_Click(sender, Nothing)
            End If
        Else
            Dim obj As New Comprobaciones
            ' Any other key is replaced by whatever textoNumerico returns for it, given the
            ' control and 3.
            e.KeyChar = obj.textoNumerico(e.KeyChar, sender, 3)
        End If
    End Sub

    Private Sub Campos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles text_Unidades.LostFocus, txt_udCI.LostFocus, txtCoste.LostFocus, txtObs.LostFocus, txtPrecio.LostFocus, txtCodigo.LostFocus, txtnombre.LostFocus
        ' Puts back the normal text-box colour in place of the focus colour that Campos_GotFocus
        ' set.
        sender.BackColor = elegirOpcion.oColores.ObtenercolorTextBox
    End Sub
#End Region
    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        frDatos.Visible = False : frBotones.Visible = False
        ' -1 marks that no grid article is being edited until the next row click.
        id_stockLin = -1
    End Sub
End Class
