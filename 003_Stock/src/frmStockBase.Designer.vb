Partial Class frmStockBase
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.cmdBuscarNombre = New System.Windows.Forms.Button()
        Me.cmdLimpiarNombre = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdBuscarCodigo = New System.Windows.Forms.Button()
        Me.cmdLimpiarCodigo = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grid_Stock = New System.Windows.Forms.DataGridView()
        Me.codprod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msgArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.talla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stockConsumoInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stReal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock_Real = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codprov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomprov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codsec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomsec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coste_dev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pre_v_dev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_linea_albaran = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.frDatos = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCodBarras = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomProd = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCoste = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.frAlmacenGeneral = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtStocActual = New System.Windows.Forms.TextBox()
        Me.lblUd = New System.Windows.Forms.Label()
        Me.text_Unidades = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblEntrada = New System.Windows.Forms.Label()
        Me.frConsumoInterno = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtStockCInt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_udCI = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTraspaso = New System.Windows.Forms.Label()
        Me.lbldevCi = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtObs = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdProveedor = New System.Windows.Forms.Button()
        Me.cmdSecciones = New System.Windows.Forms.Button()
        Me.frpaneles = New System.Windows.Forms.Panel()
        Me.frBotones = New System.Windows.Forms.Panel()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.panelProveedor = New PanelTactil.PanelTactil()
        Me.panelSeccion = New PanelTactil.PanelTactil()
        Me.cmdComenzarInventario = New System.Windows.Forms.Button()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.LocucionVoz1 = New LocucionVoz.LocucionVoz()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.fr_cabecera.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grid_Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.frDatos.SuspendLayout()
        Me.frAlmacenGeneral.SuspendLayout()
        Me.frConsumoInterno.SuspendLayout()
        Me.frpaneles.SuspendLayout()
        Me.frBotones.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.fr_SeparacionH1)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.LocucionVoz1)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(1016, 738)
        Me.fr_cabecera.TabIndex = 1
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.frHijo.Controls.Add(Me.Panel2)
        Me.frHijo.Controls.Add(Me.Panel3)
        Me.frHijo.Controls.Add(Me.Panel1)
        Me.frHijo.Controls.Add(Me.Panel4)
        Me.frHijo.Controls.Add(Me.Label2)
        Me.frHijo.Controls.Add(Me.cmdProveedor)
        Me.frHijo.Controls.Add(Me.cmdSecciones)
        Me.frHijo.Controls.Add(Me.frpaneles)
        Me.frHijo.Controls.Add(Me.cmdComenzarInventario)
        Me.frHijo.Location = New System.Drawing.Point(0, 66)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(1016, 672)
        Me.frHijo.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtnombre)
        Me.Panel2.Controls.Add(Me.cmdBuscarNombre)
        Me.Panel2.Controls.Add(Me.cmdLimpiarNombre)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 40)
        Me.Panel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nombre"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnombre
        '
        Me.txtnombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnombre.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnombre.Location = New System.Drawing.Point(88, 8)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(310, 25)
        Me.txtnombre.TabIndex = 5
        '
        'cmdBuscarNombre
        '
        Me.cmdBuscarNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdBuscarNombre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscarNombre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscarNombre.Location = New System.Drawing.Point(404, 4)
        Me.cmdBuscarNombre.Name = "cmdBuscarNombre"
        Me.cmdBuscarNombre.Size = New System.Drawing.Size(92, 32)
        Me.cmdBuscarNombre.TabIndex = 6
        Me.cmdBuscarNombre.Text = "Buscar"
        Me.cmdBuscarNombre.UseVisualStyleBackColor = False
        '
        'cmdLimpiarNombre
        '
        Me.cmdLimpiarNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdLimpiarNombre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLimpiarNombre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLimpiarNombre.Location = New System.Drawing.Point(502, 4)
        Me.cmdLimpiarNombre.Name = "cmdLimpiarNombre"
        Me.cmdLimpiarNombre.Size = New System.Drawing.Size(92, 32)
        Me.cmdLimpiarNombre.TabIndex = 7
        Me.cmdLimpiarNombre.Text = "Limpiar"
        Me.cmdLimpiarNombre.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.txtCodigo)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cmdBuscarCodigo)
        Me.Panel3.Controls.Add(Me.cmdLimpiarCodigo)
        Me.Panel3.Location = New System.Drawing.Point(6, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 40)
        Me.Panel3.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 25)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Código"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo
        '
        Me.txtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(88, 8)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(270, 25)
        Me.txtCodigo.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(362, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 25)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "(F2)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdBuscarCodigo
        '
        Me.cmdBuscarCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdBuscarCodigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscarCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscarCodigo.Location = New System.Drawing.Point(404, 4)
        Me.cmdBuscarCodigo.Name = "cmdBuscarCodigo"
        Me.cmdBuscarCodigo.Size = New System.Drawing.Size(92, 32)
        Me.cmdBuscarCodigo.TabIndex = 12
        Me.cmdBuscarCodigo.Text = "Buscar"
        Me.cmdBuscarCodigo.UseVisualStyleBackColor = False
        '
        'cmdLimpiarCodigo
        '
        Me.cmdLimpiarCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdLimpiarCodigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLimpiarCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLimpiarCodigo.Location = New System.Drawing.Point(502, 4)
        Me.cmdLimpiarCodigo.Name = "cmdLimpiarCodigo"
        Me.cmdLimpiarCodigo.Size = New System.Drawing.Size(92, 32)
        Me.cmdLimpiarCodigo.TabIndex = 13
        Me.cmdLimpiarCodigo.Text = "Limpiar"
        Me.cmdLimpiarCodigo.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grid_Stock)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Location = New System.Drawing.Point(6, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 306)
        Me.Panel1.TabIndex = 14
        '
        'grid_Stock
        '
        Me.grid_Stock.AllowUserToAddRows = False
        Me.grid_Stock.AllowUserToDeleteRows = False
        Me.grid_Stock.AllowUserToResizeRows = False
        Me.grid_Stock.BackgroundColor = System.Drawing.Color.White
        Me.grid_Stock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_Stock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codprod, Me.msgArticulo, Me.Nombre, Me.talla, Me.color, Me.Stock, Me.stockConsumoInterno, Me.stActual, Me.stReal, Me.Stock_Real, Me.coste, Me.precio, Me.codprov, Me.nomprov, Me.codsec, Me.nomsec, Me.coste_dev, Me.pre_v_dev, Me.id_linea_albaran})
        Me.grid_Stock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid_Stock.Location = New System.Drawing.Point(0, 24)
        Me.grid_Stock.MultiSelect = False
        Me.grid_Stock.Name = "grid_Stock"
        Me.grid_Stock.ReadOnly = True
        Me.grid_Stock.RowHeadersVisible = False
        Me.grid_Stock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_Stock.Size = New System.Drawing.Size(600, 282)
        Me.grid_Stock.TabIndex = 15
        '
        'codprod
        '
        Me.codprod.DataPropertyName = "id_articulo"
        Me.codprod.HeaderText = "Id"
        Me.codprod.Name = "id_articulo"
        Me.codprod.Visible = False
        Me.codprod.Width = 60
        '
        'msgArticulo
        '
        Me.msgArticulo.DataPropertyName = "msgArticulo"
        Me.msgArticulo.HeaderText = "Código"
        Me.msgArticulo.Name = "msgArticulo"
        Me.msgArticulo.Width = 100
        '
        'Nombre
        '
        Me.Nombre.DataPropertyName = "nombre"
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "nombre"
        Me.Nombre.Width = 200
        '
        'talla
        '
        Me.talla.DataPropertyName = "talla"
        Me.talla.HeaderText = "Talla"
        Me.talla.Name = "talla"
        Me.talla.Width = 60
        '
        'color
        '
        Me.color.DataPropertyName = "color"
        Me.color.HeaderText = "Color"
        Me.color.Name = "color"
        Me.color.Width = 70
        '
        'Stock
        '
        Me.Stock.DataPropertyName = "st_fisico"
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "st_fisico"
        Me.Stock.Width = 60
        '
        'stockConsumoInterno
        '
        Me.stockConsumoInterno.DataPropertyName = "$st_Ci"
        Me.stockConsumoInterno.HeaderText = "Stock C.I."
        Me.stockConsumoInterno.Name = "$st_Ci"
        Me.stockConsumoInterno.Width = 70
        '
        'stActual
        '
        Me.stActual.DataPropertyName = "stActual"
        Me.stActual.HeaderText = "Stock actual"
        Me.stActual.Name = "stActual"
        Me.stActual.Visible = False
        Me.stActual.Width = 70
        '
        'stReal
        '
        Me.stReal.DataPropertyName = "stReal"
        Me.stReal.HeaderText = "Stock real"
        Me.stReal.Name = "stReal"
        Me.stReal.Visible = False
        Me.stReal.Width = 70
        '
        'Stock_Real
        '
        Me.Stock_Real.DataPropertyName = "Stock_Real"
        Me.Stock_Real.HeaderText = "Stock real"
        Me.Stock_Real.Name = "Stock_Real"
        Me.Stock_Real.Visible = False
        Me.Stock_Real.Width = 70
        '
        'coste
        '
        Me.coste.DataPropertyName = "cost"
        Me.coste.HeaderText = "Coste"
        Me.coste.Name = "cost"
        Me.coste.Width = 70
        '
        'precio
        '
        Me.precio.DataPropertyName = "pre_v"
        Me.precio.HeaderText = "Precio"
        Me.precio.Name = "pre_v"
        Me.precio.Width = 70
        '
        'codprov
        '
        Me.codprov.DataPropertyName = "cod_proveedor"
        Me.codprov.HeaderText = "Cód. proveedor"
        Me.codprov.Name = "cod_proveedor"
        Me.codprov.Visible = False
        Me.codprov.Width = 60
        '
        'nomprov
        '
        Me.nomprov.DataPropertyName = "proveedor"
        Me.nomprov.HeaderText = "Proveedor"
        Me.nomprov.Name = "proveedor"
        Me.nomprov.Width = 120
        '
        'codsec
        '
        Me.codsec.DataPropertyName = "cod_seccion"
        Me.codsec.HeaderText = "Cód. sección"
        Me.codsec.Name = "cod_seccion"
        Me.codsec.Visible = False
        Me.codsec.Width = 60
        '
        'nomsec
        '
        Me.nomsec.DataPropertyName = "seccion"
        Me.nomsec.HeaderText = "Sección"
        Me.nomsec.Name = "seccion"
        Me.nomsec.Width = 100
        '
        'coste_dev
        '
        Me.coste_dev.DataPropertyName = "coste_dev"
        Me.coste_dev.HeaderText = "Coste dev."
        Me.coste_dev.Name = "coste_dev"
        Me.coste_dev.Visible = False
        Me.coste_dev.Width = 70
        '
        'pre_v_dev
        '
        Me.pre_v_dev.DataPropertyName = "pre_v_dev"
        Me.pre_v_dev.HeaderText = "Precio dev."
        Me.pre_v_dev.Name = "pre_v_dev"
        Me.pre_v_dev.Visible = False
        Me.pre_v_dev.Width = 70
        '
        'id_linea_albaran
        '
        Me.id_linea_albaran.DataPropertyName = "id_linea_albaran"
        Me.id_linea_albaran.HeaderText = "Línea albarán"
        Me.id_linea_albaran.Name = "id_linea_albaran"
        Me.id_linea_albaran.Visible = False
        Me.id_linea_albaran.Width = 60
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(600, 24)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Artículos"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.frDatos)
        Me.Panel4.Location = New System.Drawing.Point(6, 402)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(600, 264)
        Me.Panel4.TabIndex = 17
        '
        'frDatos
        '
        Me.frDatos.Controls.Add(Me.Label16)
        Me.frDatos.Controls.Add(Me.txtCodBarras)
        Me.frDatos.Controls.Add(Me.Label5)
        Me.frDatos.Controls.Add(Me.txtNomProd)
        Me.frDatos.Controls.Add(Me.Label6)
        Me.frDatos.Controls.Add(Me.txtProveedor)
        Me.frDatos.Controls.Add(Me.Label8)
        Me.frDatos.Controls.Add(Me.txtCoste)
        Me.frDatos.Controls.Add(Me.Label14)
        Me.frDatos.Controls.Add(Me.txtPrecio)
        Me.frDatos.Controls.Add(Me.frAlmacenGeneral)
        Me.frDatos.Controls.Add(Me.frConsumoInterno)
        Me.frDatos.Controls.Add(Me.Label9)
        Me.frDatos.Controls.Add(Me.txtObs)
        Me.frDatos.Controls.Add(Me.Label12)
        Me.frDatos.Controls.Add(Me.Label13)
        Me.frDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frDatos.Location = New System.Drawing.Point(0, 0)
        Me.frDatos.Name = "frDatos"
        Me.frDatos.Size = New System.Drawing.Size(600, 264)
        Me.frDatos.TabIndex = 18
        Me.frDatos.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 25)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Código"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodBarras
        '
        Me.txtCodBarras.BackColor = System.Drawing.Color.White
        Me.txtCodBarras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodBarras.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Location = New System.Drawing.Point(88, 8)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.ReadOnly = True
        Me.txtCodBarras.Size = New System.Drawing.Size(150, 25)
        Me.txtCodBarras.TabIndex = 20
        Me.txtCodBarras.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(246, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 25)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Producto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomProd
        '
        Me.txtNomProd.BackColor = System.Drawing.Color.White
        Me.txtNomProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomProd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomProd.Location = New System.Drawing.Point(330, 8)
        Me.txtNomProd.Name = "txtNomProd"
        Me.txtNomProd.ReadOnly = True
        Me.txtNomProd.Size = New System.Drawing.Size(264, 25)
        Me.txtNomProd.TabIndex = 22
        Me.txtNomProd.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 25)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Proveedor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProveedor
        '
        Me.txtProveedor.BackColor = System.Drawing.Color.White
        Me.txtProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProveedor.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveedor.Location = New System.Drawing.Point(88, 40)
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.ReadOnly = True
        Me.txtProveedor.Size = New System.Drawing.Size(236, 25)
        Me.txtProveedor.TabIndex = 24
        Me.txtProveedor.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(330, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 25)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Coste"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCoste
        '
        Me.txtCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCoste.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Location = New System.Drawing.Point(384, 40)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Size = New System.Drawing.Size(76, 25)
        Me.txtCoste.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(466, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 25)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Precio"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecio
        '
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Location = New System.Drawing.Point(518, 40)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(76, 25)
        Me.txtPrecio.TabIndex = 28
        '
        'frAlmacenGeneral
        '
        Me.frAlmacenGeneral.Controls.Add(Me.Label7)
        Me.frAlmacenGeneral.Controls.Add(Me.txtStocActual)
        Me.frAlmacenGeneral.Controls.Add(Me.lblUd)
        Me.frAlmacenGeneral.Controls.Add(Me.text_Unidades)
        Me.frAlmacenGeneral.Controls.Add(Me.Label15)
        Me.frAlmacenGeneral.Controls.Add(Me.lblEntrada)
        Me.frAlmacenGeneral.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAlmacenGeneral.Location = New System.Drawing.Point(4, 72)
        Me.frAlmacenGeneral.Name = "frAlmacenGeneral"
        Me.frAlmacenGeneral.Size = New System.Drawing.Size(292, 118)
        Me.frAlmacenGeneral.TabIndex = 29
        Me.frAlmacenGeneral.Text = "Almacén general"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 25)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Stock actual"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStocActual
        '
        Me.txtStocActual.BackColor = System.Drawing.Color.White
        Me.txtStocActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStocActual.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStocActual.Location = New System.Drawing.Point(120, 22)
        Me.txtStocActual.Name = "txtStocActual"
        Me.txtStocActual.ReadOnly = True
        Me.txtStocActual.Size = New System.Drawing.Size(90, 25)
        Me.txtStocActual.TabIndex = 31
        Me.txtStocActual.TabStop = False
        '
        'lblUd
        '
        Me.lblUd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUd.Location = New System.Drawing.Point(8, 54)
        Me.lblUd.Name = "lblUd"
        Me.lblUd.Size = New System.Drawing.Size(110, 25)
        Me.lblUd.TabIndex = 32
        Me.lblUd.Text = "Unidades"
        Me.lblUd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'text_Unidades
        '
        Me.text_Unidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_Unidades.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text_Unidades.Location = New System.Drawing.Point(120, 54)
        Me.text_Unidades.Name = "text_Unidades"
        Me.text_Unidades.Size = New System.Drawing.Size(90, 25)
        Me.text_Unidades.TabIndex = 33
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(214, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 25)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "ud."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntrada
        '
        Me.lblEntrada.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrada.Location = New System.Drawing.Point(8, 86)
        Me.lblEntrada.Name = "lblEntrada"
        Me.lblEntrada.Size = New System.Drawing.Size(276, 25)
        Me.lblEntrada.TabIndex = 35
        Me.lblEntrada.Text = "Entrada"
        Me.lblEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frConsumoInterno
        '
        Me.frConsumoInterno.Controls.Add(Me.Label11)
        Me.frConsumoInterno.Controls.Add(Me.txtStockCInt)
        Me.frConsumoInterno.Controls.Add(Me.Label10)
        Me.frConsumoInterno.Controls.Add(Me.txt_udCI)
        Me.frConsumoInterno.Controls.Add(Me.Label17)
        Me.frConsumoInterno.Controls.Add(Me.lblTraspaso)
        Me.frConsumoInterno.Controls.Add(Me.lbldevCi)
        Me.frConsumoInterno.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frConsumoInterno.Location = New System.Drawing.Point(302, 72)
        Me.frConsumoInterno.Name = "frConsumoInterno"
        Me.frConsumoInterno.Size = New System.Drawing.Size(292, 118)
        Me.frConsumoInterno.TabIndex = 36
        Me.frConsumoInterno.Text = "Consumo interno"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 25)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Stock C.I."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStockCInt
        '
        Me.txtStockCInt.BackColor = System.Drawing.Color.White
        Me.txtStockCInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStockCInt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockCInt.Location = New System.Drawing.Point(120, 22)
        Me.txtStockCInt.Name = "txtStockCInt"
        Me.txtStockCInt.ReadOnly = True
        Me.txtStockCInt.Size = New System.Drawing.Size(90, 25)
        Me.txtStockCInt.TabIndex = 38
        Me.txtStockCInt.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 25)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Unidades C.I."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_udCI
        '
        Me.txt_udCI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_udCI.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_udCI.Location = New System.Drawing.Point(120, 54)
        Me.txt_udCI.Name = "txt_udCI"
        Me.txt_udCI.Size = New System.Drawing.Size(90, 25)
        Me.txt_udCI.TabIndex = 40
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(214, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 25)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "ud."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTraspaso
        '
        Me.lblTraspaso.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTraspaso.Location = New System.Drawing.Point(8, 86)
        Me.lblTraspaso.Name = "lblTraspaso"
        Me.lblTraspaso.Size = New System.Drawing.Size(130, 25)
        Me.lblTraspaso.TabIndex = 42
        Me.lblTraspaso.Text = "Traspaso"
        Me.lblTraspaso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbldevCi
        '
        Me.lbldevCi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldevCi.Location = New System.Drawing.Point(144, 86)
        Me.lbldevCi.Name = "lbldevCi"
        Me.lbldevCi.Size = New System.Drawing.Size(140, 25)
        Me.lbldevCi.TabIndex = 43
        Me.lbldevCi.Text = "Devolución C.I."
        Me.lbldevCi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 198)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 25)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Observaciones"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObs
        '
        Me.txtObs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObs.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.Location = New System.Drawing.Point(118, 198)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Size = New System.Drawing.Size(476, 25)
        Me.txtObs.TabIndex = 45
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(290, 25)
        Me.Label12.TabIndex = 46
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(302, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(292, 25)
        Me.Label13.TabIndex = 47
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(614, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 25)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Ver"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdProveedor
        '
        Me.cmdProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdProveedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProveedor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProveedor.Location = New System.Drawing.Point(676, 4)
        Me.cmdProveedor.Name = "cmdProveedor"
        Me.cmdProveedor.Size = New System.Drawing.Size(164, 36)
        Me.cmdProveedor.TabIndex = 49
        Me.cmdProveedor.Text = "Proveedores"
        Me.cmdProveedor.UseVisualStyleBackColor = False
        '
        'cmdSecciones
        '
        Me.cmdSecciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSecciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSecciones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSecciones.Location = New System.Drawing.Point(846, 4)
        Me.cmdSecciones.Name = "cmdSecciones"
        Me.cmdSecciones.Size = New System.Drawing.Size(164, 36)
        Me.cmdSecciones.TabIndex = 50
        Me.cmdSecciones.Text = "Secciones"
        Me.cmdSecciones.UseVisualStyleBackColor = False
        '
        'frpaneles
        '
        Me.frpaneles.BackColor = System.Drawing.Color.White
        Me.frpaneles.Controls.Add(Me.frBotones)
        Me.frpaneles.Controls.Add(Me.panelProveedor)
        Me.frpaneles.Controls.Add(Me.panelSeccion)
        Me.frpaneles.Location = New System.Drawing.Point(614, 48)
        Me.frpaneles.Name = "frpaneles"
        Me.frpaneles.Size = New System.Drawing.Size(396, 562)
        Me.frpaneles.TabIndex = 51
        '
        'frBotones
        '
        Me.frBotones.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.frBotones.Controls.Add(Me.cmdAceptar)
        Me.frBotones.Controls.Add(Me.cmdCancelar)
        Me.frBotones.Location = New System.Drawing.Point(0, 0)
        Me.frBotones.Name = "frBotones"
        Me.frBotones.Size = New System.Drawing.Size(396, 562)
        Me.frBotones.TabIndex = 52
        Me.frBotones.Visible = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Location = New System.Drawing.Point(8, 8)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(184, 80)
        Me.cmdAceptar.TabIndex = 53
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Location = New System.Drawing.Point(204, 8)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(184, 80)
        Me.cmdCancelar.TabIndex = 54
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'panelProveedor
        '
        Me.panelProveedor.Location = New System.Drawing.Point(0, 0)
        Me.panelProveedor.Name = "panelProveedor"
        Me.panelProveedor.Size = New System.Drawing.Size(396, 562)
        Me.panelProveedor.TabIndex = 55
        '
        'panelSeccion
        '
        Me.panelSeccion.Location = New System.Drawing.Point(0, 0)
        Me.panelSeccion.Name = "panelSeccion"
        Me.panelSeccion.Size = New System.Drawing.Size(396, 562)
        Me.panelSeccion.TabIndex = 56
        Me.panelSeccion.Visible = False
        '
        'cmdComenzarInventario
        '
        Me.cmdComenzarInventario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdComenzarInventario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdComenzarInventario.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComenzarInventario.Location = New System.Drawing.Point(614, 616)
        Me.cmdComenzarInventario.Name = "cmdComenzarInventario"
        Me.cmdComenzarInventario.Size = New System.Drawing.Size(396, 48)
        Me.cmdComenzarInventario.TabIndex = 57
        Me.cmdComenzarInventario.Text = "Comenzar inventario"
        Me.cmdComenzarInventario.UseVisualStyleBackColor = False
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(0, 62)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(1016, 3)
        Me.fr_SeparacionH1.TabIndex = 58
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.BotonAyuda1)
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(880, 6)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(128, 50)
        Me.fr_botones.TabIndex = 59
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BotonAyuda1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAyuda1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAyuda1.Location = New System.Drawing.Point(4, 5)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(58, 40)
        Me.BotonAyuda1.TabIndex = 60
        Me.BotonAyuda1.Text = "?"
        Me.BotonAyuda1.UseVisualStyleBackColor = False
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Ayuda.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ayuda.Location = New System.Drawing.Point(4, 5)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(58, 40)
        Me.cmd_Ayuda.TabIndex = 61
        Me.cmd_Ayuda.Text = "Ayuda"
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Location = New System.Drawing.Point(66, 5)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(58, 40)
        Me.cmd_Salir.TabIndex = 62
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'LblInfo_Zoom1
        '
        Me.LblInfo_Zoom1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.Location = New System.Drawing.Point(740, 22)
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        Me.LblInfo_Zoom1.Size = New System.Drawing.Size(136, 20)
        Me.LblInfo_Zoom1.TabIndex = 63
        Me.LblInfo_Zoom1.Text = "Resolución"
        Me.LblInfo_Zoom1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfo_Zoom1.Visible = False
        '
        'LblInfo_Zoom2
        '
        Me.LblInfo_Zoom2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.Location = New System.Drawing.Point(740, 22)
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        Me.LblInfo_Zoom2.Size = New System.Drawing.Size(136, 20)
        Me.LblInfo_Zoom2.TabIndex = 64
        Me.LblInfo_Zoom2.Text = "Colores"
        Me.LblInfo_Zoom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfo_Zoom2.Visible = False
        '
        'LblInfo_Zoom3
        '
        Me.LblInfo_Zoom3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.Location = New System.Drawing.Point(740, 22)
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        Me.LblInfo_Zoom3.Size = New System.Drawing.Size(136, 20)
        Me.LblInfo_Zoom3.TabIndex = 65
        Me.LblInfo_Zoom3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfo_Zoom3.Visible = False
        '
        'LblInfo_Zoom4
        '
        Me.LblInfo_Zoom4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.Location = New System.Drawing.Point(740, 22)
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        Me.LblInfo_Zoom4.Size = New System.Drawing.Size(136, 20)
        Me.LblInfo_Zoom4.TabIndex = 66
        Me.LblInfo_Zoom4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInfo_Zoom4.Visible = False
        '
        'lblInfo_bandera
        '
        Me.lblInfo_bandera.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.Location = New System.Drawing.Point(740, 22)
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        Me.lblInfo_bandera.Size = New System.Drawing.Size(136, 20)
        Me.lblInfo_bandera.TabIndex = 67
        Me.lblInfo_bandera.Text = "Idioma"
        Me.lblInfo_bandera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfo_bandera.Visible = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Location = New System.Drawing.Point(552, 6)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(184, 50)
        Me.Frame4.TabIndex = 68
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbIdiomas.FormattingEnabled = True
        Me.lbIdiomas.Location = New System.Drawing.Point(4, 5)
        Me.lbIdiomas.Name = "lbIdiomas"
        Me.lbIdiomas.Size = New System.Drawing.Size(176, 40)
        Me.lbIdiomas.TabIndex = 69
        Me.lbIdiomas.Visible = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        Me.fr_Zoom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fr_Zoom1.Location = New System.Drawing.Point(4, 5)
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.Size = New System.Drawing.Size(40, 40)
        Me.fr_Zoom1.TabIndex = 70
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.fr_Zoom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fr_Zoom2.Location = New System.Drawing.Point(48, 5)
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.Size = New System.Drawing.Size(40, 40)
        Me.fr_Zoom2.TabIndex = 71
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        Me.fr_Zoom3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fr_Zoom3.Location = New System.Drawing.Point(92, 5)
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.Size = New System.Drawing.Size(40, 40)
        Me.fr_Zoom3.TabIndex = 72
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        Me.fr_Zoom4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fr_Zoom4.Location = New System.Drawing.Point(136, 5)
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.Size = New System.Drawing.Size(40, 40)
        Me.fr_Zoom4.TabIndex = 73
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Location = New System.Drawing.Point(500, 16)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(42, 28)
        Me.Bandera.TabIndex = 74
        Me.Bandera.TabStop = False
        '
        'LocucionVoz1
        '
        Me.LocucionVoz1.IdAudio = ""
        Me.LocucionVoz1.Location = New System.Drawing.Point(452, 14)
        Me.LocucionVoz1.Name = "LocucionVoz1"
        Me.LocucionVoz1.Size = New System.Drawing.Size(40, 32)
        Me.LocucionVoz1.TabIndex = 75
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Location = New System.Drawing.Point(66, 16)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(380, 28)
        Me.lblTitulo.TabIndex = 76
        Me.lblTitulo.Text = "Stock"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImagenTitulo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImagenTitulo.Location = New System.Drawing.Point(8, 6)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(50, 50)
        Me.ImagenTitulo.TabIndex = 77
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'frmStockBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 738)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frmStockBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grid_Stock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.frDatos.ResumeLayout(False)
        Me.frDatos.PerformLayout()
        Me.frAlmacenGeneral.ResumeLayout(False)
        Me.frAlmacenGeneral.PerformLayout()
        Me.frConsumoInterno.ResumeLayout(False)
        Me.frConsumoInterno.PerformLayout()
        Me.frpaneles.ResumeLayout(False)
        Me.frBotones.ResumeLayout(False)
        Me.fr_botones.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grid_Stock As System.Windows.Forms.DataGridView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As TextBox
    Friend WithEvents fr_SeparacionH1 As Panel
    Friend WithEvents LblInfo_Zoom2 As Label
    Friend WithEvents lblInfo_bandera As Label
    Friend WithEvents LblInfo_Zoom1 As Label
    Friend WithEvents LblInfo_Zoom4 As Label
    Friend WithEvents LblInfo_Zoom3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmdBuscarNombre As Button
    Friend WithEvents cmdLimpiarNombre As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents frDatos As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_udCI As TextBox
    Friend WithEvents txtStockCInt As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtObs As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lblUd As Label
    Friend WithEvents text_Unidades As TextBox
    Friend WithEvents txtCoste As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtStocActual As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtProveedor As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtNomProd As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents frpaneles As System.Windows.Forms.Panel
End Class
