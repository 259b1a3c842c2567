Partial Class frmMovimientos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.cmdLimpiar = New System.Windows.Forms.Button()
        Me.lblNomProducto = New System.Windows.Forms.Label()
        Me.cmdBuscar = New System.Windows.Forms.Button()
        Me.cmdDeshacerFiltro = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpBuscarDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtpBuscarHasta = New System.Windows.Forms.DateTimePicker()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdEntradas = New System.Windows.Forms.Button()
        Me.cmdVentas = New System.Windows.Forms.Button()
        Me.cmdDevVentas = New System.Windows.Forms.Button()
        Me.cmdRegularizaciones = New System.Windows.Forms.Button()
        Me.cmdInventarios = New System.Windows.Forms.Button()
        Me.cmdDevProv = New System.Windows.Forms.Button()
        Me.cmdTraspasos = New System.Windows.Forms.Button()
        Me.cmdDevConsumo = New System.Windows.Forms.Button()
        Me.cmdBajaConsumo = New System.Windows.Forms.Button()
        Me.cmdStock = New System.Windows.Forms.Button()
        Me.cmdValInventarios = New System.Windows.Forms.Button()
        Me.frStockActual = New System.Windows.Forms.Panel()
        Me.gridStockActual = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductoActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConsInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CosteActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombreTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ticket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stockTextil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valorTextil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costeTextil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdImprimirValStock = New System.Windows.Forms.Button()
        Me.frValInventarios = New System.Windows.Forms.Panel()
        Me.gridInv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaInv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock_ant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cint_ant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blanco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CInterno_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coste_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor_Actual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalAnterior = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTotalActual = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gridStock = New System.Windows.Forms.DataGridView()
        Me.num_movimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Producto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Generado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacionR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codEmpleado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoMov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipotmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.LocucionVoz1 = New LocucionVoz.LocucionVoz()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.fr_cabecera.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frStockActual.SuspendLayout()
        CType(Me.gridStockActual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frValInventarios.SuspendLayout()
        CType(Me.gridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.fr_SeparacionH1)
        Me.fr_cabecera.Controls.Add(Me.cmd_Salir)
        Me.fr_cabecera.Controls.Add(Me.cmd_Ayuda)
        Me.fr_cabecera.Controls.Add(Me.BotonAyuda1)
        Me.fr_cabecera.Controls.Add(Me.Button4)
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
        Me.frHijo.Controls.Add(Me.Label1)
        Me.frHijo.Controls.Add(Me.dtpDesde)
        Me.frHijo.Controls.Add(Me.Label2)
        Me.frHijo.Controls.Add(Me.dtpHasta)
        Me.frHijo.Controls.Add(Me.cmdLimpiar)
        Me.frHijo.Controls.Add(Me.lblNomProducto)
        Me.frHijo.Controls.Add(Me.cmdBuscar)
        Me.frHijo.Controls.Add(Me.cmdDeshacerFiltro)
        Me.frHijo.Controls.Add(Me.GroupBox1)
        Me.frHijo.Controls.Add(Me.cmdEntradas)
        Me.frHijo.Controls.Add(Me.cmdVentas)
        Me.frHijo.Controls.Add(Me.cmdDevVentas)
        Me.frHijo.Controls.Add(Me.cmdRegularizaciones)
        Me.frHijo.Controls.Add(Me.cmdInventarios)
        Me.frHijo.Controls.Add(Me.cmdDevProv)
        Me.frHijo.Controls.Add(Me.cmdTraspasos)
        Me.frHijo.Controls.Add(Me.cmdDevConsumo)
        Me.frHijo.Controls.Add(Me.cmdBajaConsumo)
        Me.frHijo.Controls.Add(Me.cmdStock)
        Me.frHijo.Controls.Add(Me.cmdValInventarios)
        Me.frHijo.Controls.Add(Me.gridStock)
        Me.frHijo.Controls.Add(Me.frStockActual)
        Me.frHijo.Controls.Add(Me.frValInventarios)
        Me.frHijo.Location = New System.Drawing.Point(0, 66)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(1016, 672)
        Me.frHijo.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Desde"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDesde
        '
        Me.dtpDesde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDesde.Location = New System.Drawing.Point(64, 12)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(130, 22)
        Me.dtpDesde.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(204, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 25)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Hasta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpHasta
        '
        Me.dtpHasta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpHasta.Location = New System.Drawing.Point(260, 12)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(130, 22)
        Me.dtpHasta.TabIndex = 6
        '
        'cmdLimpiar
        '
        Me.cmdLimpiar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdLimpiar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLimpiar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLimpiar.Location = New System.Drawing.Point(400, 8)
        Me.cmdLimpiar.Name = "cmdLimpiar"
        Me.cmdLimpiar.Size = New System.Drawing.Size(110, 32)
        Me.cmdLimpiar.TabIndex = 7
        Me.cmdLimpiar.Text = "Limpiar"
        Me.cmdLimpiar.UseVisualStyleBackColor = False
        '
        'lblNomProducto
        '
        Me.lblNomProducto.BackColor = System.Drawing.Color.White
        Me.lblNomProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNomProducto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProducto.Location = New System.Drawing.Point(8, 44)
        Me.lblNomProducto.Name = "lblNomProducto"
        Me.lblNomProducto.Size = New System.Drawing.Size(382, 32)
        Me.lblNomProducto.TabIndex = 8
        Me.lblNomProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNomProducto.Visible = False
        '
        'cmdBuscar
        '
        Me.cmdBuscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuscar.Location = New System.Drawing.Point(8, 44)
        Me.cmdBuscar.Name = "cmdBuscar"
        Me.cmdBuscar.Size = New System.Drawing.Size(200, 32)
        Me.cmdBuscar.TabIndex = 9
        Me.cmdBuscar.Text = "Buscar producto"
        Me.cmdBuscar.UseVisualStyleBackColor = False
        '
        'cmdDeshacerFiltro
        '
        Me.cmdDeshacerFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDeshacerFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDeshacerFiltro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeshacerFiltro.Location = New System.Drawing.Point(400, 44)
        Me.cmdDeshacerFiltro.Name = "cmdDeshacerFiltro"
        Me.cmdDeshacerFiltro.Size = New System.Drawing.Size(110, 32)
        Me.cmdDeshacerFiltro.TabIndex = 10
        Me.cmdDeshacerFiltro.Text = "Quitar filtro"
        Me.cmdDeshacerFiltro.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dtpBuscarDesde)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.dtpBuscarHasta)
        Me.GroupBox1.Controls.Add(Me.txtcodigo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(636, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 80)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.Text = "Buscar por código"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 25)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Desde"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpBuscarDesde
        '
        Me.dtpBuscarDesde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBuscarDesde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpBuscarDesde.Location = New System.Drawing.Point(58, 20)
        Me.dtpBuscarDesde.Name = "dtpBuscarDesde"
        Me.dtpBuscarDesde.Size = New System.Drawing.Size(120, 22)
        Me.dtpBuscarDesde.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(186, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 25)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Hasta"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpBuscarHasta
        '
        Me.dtpBuscarHasta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBuscarHasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpBuscarHasta.Location = New System.Drawing.Point(236, 20)
        Me.dtpBuscarHasta.Name = "dtpBuscarHasta"
        Me.dtpBuscarHasta.Size = New System.Drawing.Size(128, 22)
        Me.dtpBuscarHasta.TabIndex = 15
        '
        'txtcodigo
        '
        Me.txtcodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcodigo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(8, 48)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(260, 25)
        Me.txtcodigo.TabIndex = 16
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(274, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 28)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdEntradas
        '
        Me.cmdEntradas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdEntradas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEntradas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEntradas.Location = New System.Drawing.Point(8, 84)
        Me.cmdEntradas.Name = "cmdEntradas"
        Me.cmdEntradas.Size = New System.Drawing.Size(160, 40)
        Me.cmdEntradas.TabIndex = 18
        Me.cmdEntradas.Tag = "1"
        Me.cmdEntradas.Text = "Entradas"
        Me.cmdEntradas.UseVisualStyleBackColor = False
        '
        'cmdVentas
        '
        Me.cmdVentas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVentas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVentas.Location = New System.Drawing.Point(175, 84)
        Me.cmdVentas.Name = "cmdVentas"
        Me.cmdVentas.Size = New System.Drawing.Size(160, 40)
        Me.cmdVentas.TabIndex = 19
        Me.cmdVentas.Tag = "2"
        Me.cmdVentas.Text = "Ventas"
        Me.cmdVentas.UseVisualStyleBackColor = False
        '
        'cmdDevVentas
        '
        Me.cmdDevVentas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDevVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDevVentas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDevVentas.Location = New System.Drawing.Point(342, 84)
        Me.cmdDevVentas.Name = "cmdDevVentas"
        Me.cmdDevVentas.Size = New System.Drawing.Size(160, 40)
        Me.cmdDevVentas.TabIndex = 20
        Me.cmdDevVentas.Tag = "3"
        Me.cmdDevVentas.Text = "Dev. ventas"
        Me.cmdDevVentas.UseVisualStyleBackColor = False
        '
        'cmdRegularizaciones
        '
        Me.cmdRegularizaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdRegularizaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRegularizaciones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegularizaciones.Location = New System.Drawing.Point(509, 84)
        Me.cmdRegularizaciones.Name = "cmdRegularizaciones"
        Me.cmdRegularizaciones.Size = New System.Drawing.Size(160, 40)
        Me.cmdRegularizaciones.TabIndex = 21
        Me.cmdRegularizaciones.Tag = "4"
        Me.cmdRegularizaciones.Text = "Regularizaciones"
        Me.cmdRegularizaciones.UseVisualStyleBackColor = False
        '
        'cmdInventarios
        '
        Me.cmdInventarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdInventarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInventarios.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInventarios.Location = New System.Drawing.Point(676, 84)
        Me.cmdInventarios.Name = "cmdInventarios"
        Me.cmdInventarios.Size = New System.Drawing.Size(160, 40)
        Me.cmdInventarios.TabIndex = 22
        Me.cmdInventarios.Tag = "5"
        Me.cmdInventarios.Text = "Inventarios"
        Me.cmdInventarios.UseVisualStyleBackColor = False
        '
        'cmdDevProv
        '
        Me.cmdDevProv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDevProv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDevProv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDevProv.Location = New System.Drawing.Point(843, 84)
        Me.cmdDevProv.Name = "cmdDevProv"
        Me.cmdDevProv.Size = New System.Drawing.Size(160, 40)
        Me.cmdDevProv.TabIndex = 23
        Me.cmdDevProv.Tag = "6"
        Me.cmdDevProv.Text = "Dev. proveedor"
        Me.cmdDevProv.UseVisualStyleBackColor = False
        '
        'cmdTraspasos
        '
        Me.cmdTraspasos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdTraspasos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTraspasos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTraspasos.Location = New System.Drawing.Point(8, 128)
        Me.cmdTraspasos.Name = "cmdTraspasos"
        Me.cmdTraspasos.Size = New System.Drawing.Size(160, 40)
        Me.cmdTraspasos.TabIndex = 24
        Me.cmdTraspasos.Tag = "7"
        Me.cmdTraspasos.Text = "Traspasos"
        Me.cmdTraspasos.UseVisualStyleBackColor = False
        '
        'cmdDevConsumo
        '
        Me.cmdDevConsumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDevConsumo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDevConsumo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDevConsumo.Location = New System.Drawing.Point(175, 128)
        Me.cmdDevConsumo.Name = "cmdDevConsumo"
        Me.cmdDevConsumo.Size = New System.Drawing.Size(160, 40)
        Me.cmdDevConsumo.TabIndex = 25
        Me.cmdDevConsumo.Tag = "8"
        Me.cmdDevConsumo.Text = "Dev. consumo"
        Me.cmdDevConsumo.UseVisualStyleBackColor = False
        '
        'cmdBajaConsumo
        '
        Me.cmdBajaConsumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdBajaConsumo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBajaConsumo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBajaConsumo.Location = New System.Drawing.Point(342, 128)
        Me.cmdBajaConsumo.Name = "cmdBajaConsumo"
        Me.cmdBajaConsumo.Size = New System.Drawing.Size(160, 40)
        Me.cmdBajaConsumo.TabIndex = 26
        Me.cmdBajaConsumo.Tag = "9"
        Me.cmdBajaConsumo.Text = "Baja consumo"
        Me.cmdBajaConsumo.UseVisualStyleBackColor = False
        '
        'cmdStock
        '
        Me.cmdStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStock.Location = New System.Drawing.Point(509, 128)
        Me.cmdStock.Name = "cmdStock"
        Me.cmdStock.Size = New System.Drawing.Size(160, 40)
        Me.cmdStock.TabIndex = 27
        Me.cmdStock.Text = "Stock actual"
        Me.cmdStock.UseVisualStyleBackColor = False
        '
        'cmdValInventarios
        '
        Me.cmdValInventarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdValInventarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdValInventarios.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdValInventarios.Location = New System.Drawing.Point(676, 128)
        Me.cmdValInventarios.Name = "cmdValInventarios"
        Me.cmdValInventarios.Size = New System.Drawing.Size(160, 40)
        Me.cmdValInventarios.TabIndex = 28
        Me.cmdValInventarios.Text = "Val. inventarios"
        Me.cmdValInventarios.UseVisualStyleBackColor = False
        '
        'frStockActual
        '
        Me.frStockActual.Controls.Add(Me.gridStockActual)
        Me.frStockActual.Controls.Add(Me.Label3)
        Me.frStockActual.Controls.Add(Me.txtTotal)
        Me.frStockActual.Controls.Add(Me.Label4)
        Me.frStockActual.Controls.Add(Me.cmdImprimirValStock)
        Me.frStockActual.Location = New System.Drawing.Point(8, 174)
        Me.frStockActual.Name = "frStockActual"
        Me.frStockActual.Size = New System.Drawing.Size(1000, 492)
        Me.frStockActual.TabIndex = 29
        Me.frStockActual.Visible = False
        '
        'gridStockActual
        '
        Me.gridStockActual.AllowUserToAddRows = False
        Me.gridStockActual.AllowUserToDeleteRows = False
        Me.gridStockActual.AllowUserToResizeRows = False
        Me.gridStockActual.BackgroundColor = System.Drawing.Color.White
        Me.gridStockActual.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridStockActual.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.ProductoActual, Me.Stock, Me.nomTalla, Me.nomColor, Me.ConsInterno, Me.CosteActual, Me.Valor, Me.TipoProd, Me.codInterno, Me.nombreTipo, Me.Ticket, Me.stockTextil, Me.valorTextil, Me.costeTextil})
        Me.gridStockActual.Location = New System.Drawing.Point(0, 0)
        Me.gridStockActual.MultiSelect = False
        Me.gridStockActual.Name = "gridStockActual"
        Me.gridStockActual.ReadOnly = True
        Me.gridStockActual.RowHeadersVisible = False
        Me.gridStockActual.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridStockActual.Size = New System.Drawing.Size(1000, 444)
        Me.gridStockActual.TabIndex = 30
        '
        'Codigo
        '
        Me.Codigo.HeaderText = "Código"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Width = 90
        '
        'ProductoActual
        '
        Me.ProductoActual.HeaderText = "Producto"
        Me.ProductoActual.Name = "ProductoActual"
        Me.ProductoActual.Width = 250
        '
        'Stock
        '
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        Me.Stock.Width = 70
        '
        'nomTalla
        '
        Me.nomTalla.HeaderText = "Talla"
        Me.nomTalla.Name = "nomTalla"
        Me.nomTalla.Width = 60
        '
        'nomColor
        '
        Me.nomColor.HeaderText = "Color"
        Me.nomColor.Name = "nomColor"
        Me.nomColor.Width = 70
        '
        'ConsInterno
        '
        Me.ConsInterno.HeaderText = "C. interno"
        Me.ConsInterno.Name = "ConsInterno"
        Me.ConsInterno.Width = 70
        '
        'CosteActual
        '
        Me.CosteActual.HeaderText = "Coste"
        Me.CosteActual.Name = "CosteActual"
        Me.CosteActual.Width = 80
        '
        'Valor
        '
        Me.Valor.HeaderText = "Valor"
        Me.Valor.Name = "Valor"
        Me.Valor.Width = 90
        '
        'TipoProd
        '
        Me.TipoProd.HeaderText = "Tipo prod."
        Me.TipoProd.Name = "TipoProd"
        Me.TipoProd.Visible = False
        Me.TipoProd.Width = 60
        '
        'codInterno
        '
        Me.codInterno.HeaderText = "Cód. interno"
        Me.codInterno.Name = "codInterno"
        Me.codInterno.Visible = False
        Me.codInterno.Width = 80
        '
        'nombreTipo
        '
        Me.nombreTipo.HeaderText = "Tipo"
        Me.nombreTipo.Name = "nombreTipo"
        Me.nombreTipo.Width = 90
        '
        'Ticket
        '
        Me.Ticket.HeaderText = "Ticket"
        Me.Ticket.Name = "Ticket"
        Me.Ticket.Visible = False
        Me.Ticket.Width = 60
        '
        'stockTextil
        '
        Me.stockTextil.HeaderText = "Stock textil"
        Me.stockTextil.Name = "stockTextil"
        Me.stockTextil.Visible = False
        Me.stockTextil.Width = 70
        '
        'valorTextil
        '
        Me.valorTextil.HeaderText = "Valor textil"
        Me.valorTextil.Name = "valorTextil"
        Me.valorTextil.Visible = False
        Me.valorTextil.Width = 80
        '
        'costeTextil
        '
        Me.costeTextil.HeaderText = "Coste textil"
        Me.costeTextil.Name = "costeTextil"
        Me.costeTextil.Visible = False
        Me.costeTextil.Width = 80
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(560, 452)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 25)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Total valor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(670, 452)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(150, 25)
        Me.txtTotal.TabIndex = 32
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(822, 452)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 25)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "€"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdImprimirValStock
        '
        Me.cmdImprimirValStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdImprimirValStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimirValStock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirValStock.Location = New System.Drawing.Point(860, 448)
        Me.cmdImprimirValStock.Name = "cmdImprimirValStock"
        Me.cmdImprimirValStock.Size = New System.Drawing.Size(140, 34)
        Me.cmdImprimirValStock.TabIndex = 34
        Me.cmdImprimirValStock.Text = "Imprimir"
        Me.cmdImprimirValStock.UseVisualStyleBackColor = False
        '
        'frValInventarios
        '
        Me.frValInventarios.Controls.Add(Me.gridInv)
        Me.frValInventarios.Controls.Add(Me.Label9)
        Me.frValInventarios.Controls.Add(Me.Label5)
        Me.frValInventarios.Controls.Add(Me.txtTotalAnterior)
        Me.frValInventarios.Controls.Add(Me.Label7)
        Me.frValInventarios.Controls.Add(Me.Label6)
        Me.frValInventarios.Controls.Add(Me.txtTotalActual)
        Me.frValInventarios.Controls.Add(Me.Label8)
        Me.frValInventarios.Location = New System.Drawing.Point(8, 174)
        Me.frValInventarios.Name = "frValInventarios"
        Me.frValInventarios.Size = New System.Drawing.Size(1000, 492)
        Me.frValInventarios.TabIndex = 35
        Me.frValInventarios.Visible = False
        '
        'gridInv
        '
        Me.gridInv.AllowUserToAddRows = False
        Me.gridInv.AllowUserToDeleteRows = False
        Me.gridInv.AllowUserToResizeRows = False
        Me.gridInv.BackgroundColor = System.Drawing.Color.White
        Me.gridInv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridInv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.fechaInv, Me.Stock_ant, Me.cint_ant, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.blanco, Me.Stock_Actual, Me.CInterno_Actual, Me.Coste_Actual, Me.Valor_Actual})
        Me.gridInv.Location = New System.Drawing.Point(0, 0)
        Me.gridInv.MultiSelect = False
        Me.gridInv.Name = "gridInv"
        Me.gridInv.ReadOnly = True
        Me.gridInv.RowHeadersVisible = False
        Me.gridInv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridInv.Size = New System.Drawing.Size(1000, 444)
        Me.gridInv.TabIndex = 36
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'fechaInv
        '
        Me.fechaInv.HeaderText = "Fecha inv."
        Me.fechaInv.Name = "fechaInv"
        Me.fechaInv.Width = 90
        '
        'Stock_ant
        '
        Me.Stock_ant.HeaderText = "Stock ant."
        Me.Stock_ant.Name = "Stock_ant"
        Me.Stock_ant.Width = 70
        '
        'cint_ant
        '
        Me.cint_ant.HeaderText = "C.I. ant."
        Me.cint_ant.Name = "cint_ant"
        Me.cint_ant.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Coste ant."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor ant."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'blanco
        '
        Me.blanco.HeaderText = ""
        Me.blanco.Name = "blanco"
        Me.blanco.Width = 20
        '
        'Stock_Actual
        '
        Me.Stock_Actual.HeaderText = "Stock act."
        Me.Stock_Actual.Name = "Stock_Actual"
        Me.Stock_Actual.Width = 70
        '
        'CInterno_Actual
        '
        Me.CInterno_Actual.HeaderText = "C.I. act."
        Me.CInterno_Actual.Name = "CInterno_Actual"
        Me.CInterno_Actual.Width = 70
        '
        'Coste_Actual
        '
        Me.Coste_Actual.HeaderText = "Coste act."
        Me.Coste_Actual.Name = "Coste_Actual"
        Me.Coste_Actual.Width = 80
        '
        'Valor_Actual
        '
        Me.Valor_Actual.HeaderText = "Valor act."
        Me.Valor_Actual.Name = "Valor_Actual"
        Me.Valor_Actual.Width = 90
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 452)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(300, 25)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Valoración de inventarios"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(330, 452)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 25)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Valor anterior"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalAnterior
        '
        Me.txtTotalAnterior.BackColor = System.Drawing.Color.White
        Me.txtTotalAnterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalAnterior.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAnterior.Location = New System.Drawing.Point(450, 452)
        Me.txtTotalAnterior.Name = "txtTotalAnterior"
        Me.txtTotalAnterior.ReadOnly = True
        Me.txtTotalAnterior.Size = New System.Drawing.Size(150, 25)
        Me.txtTotalAnterior.TabIndex = 39
        Me.txtTotalAnterior.TabStop = False
        Me.txtTotalAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(602, 452)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 25)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "€"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(650, 452)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 25)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Valor actual"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalActual
        '
        Me.txtTotalActual.BackColor = System.Drawing.Color.White
        Me.txtTotalActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalActual.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalActual.Location = New System.Drawing.Point(760, 452)
        Me.txtTotalActual.Name = "txtTotalActual"
        Me.txtTotalActual.ReadOnly = True
        Me.txtTotalActual.Size = New System.Drawing.Size(150, 25)
        Me.txtTotalActual.TabIndex = 42
        Me.txtTotalActual.TabStop = False
        Me.txtTotalActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(912, 452)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 25)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridStock
        '
        Me.gridStock.AllowUserToAddRows = False
        Me.gridStock.AllowUserToDeleteRows = False
        Me.gridStock.AllowUserToResizeRows = False
        Me.gridStock.BackgroundColor = System.Drawing.Color.White
        Me.gridStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.num_movimiento, Me.Fecha, Me.Producto, Me.Cantidad, Me.Coste, Me.Tipo, Me.Generado, Me.ObservacionR, Me.Pedido, Me.NomEmpleado, Me.codEmpleado, Me.tipoMov, Me.tipotmp})
        Me.gridStock.Location = New System.Drawing.Point(8, 174)
        Me.gridStock.MultiSelect = False
        Me.gridStock.Name = "gridStock"
        Me.gridStock.ReadOnly = True
        Me.gridStock.RowHeadersVisible = False
        Me.gridStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridStock.Size = New System.Drawing.Size(1000, 492)
        Me.gridStock.TabIndex = 44
        '
        'num_movimiento
        '
        Me.num_movimiento.HeaderText = "Nº mov."
        Me.num_movimiento.Name = "num_movimiento"
        Me.num_movimiento.Width = 70
        '
        'Fecha
        '
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Width = 90
        '
        'Producto
        '
        Me.Producto.HeaderText = "Producto"
        Me.Producto.Name = "Producto"
        Me.Producto.Width = 240
        '
        'Cantidad
        '
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Width = 70
        '
        'Coste
        '
        Me.Coste.HeaderText = "Coste"
        Me.Coste.Name = "Coste"
        Me.Coste.Width = 70
        '
        'Tipo
        '
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Width = 110
        '
        'Generado
        '
        Me.Generado.HeaderText = "Generado"
        Me.Generado.Name = "Generado"
        Me.Generado.Width = 90
        '
        'ObservacionR
        '
        Me.ObservacionR.HeaderText = "Observación"
        Me.ObservacionR.Name = "ObservacionR"
        Me.ObservacionR.Width = 150
        '
        'Pedido
        '
        Me.Pedido.HeaderText = "Pedido"
        Me.Pedido.Name = "Pedido"
        Me.Pedido.Width = 70
        '
        'NomEmpleado
        '
        Me.NomEmpleado.HeaderText = "Empleado"
        Me.NomEmpleado.Name = "NomEmpleado"
        Me.NomEmpleado.Width = 120
        '
        'codEmpleado
        '
        Me.codEmpleado.HeaderText = "Cód. empleado"
        Me.codEmpleado.Name = "codEmpleado"
        Me.codEmpleado.Visible = False
        Me.codEmpleado.Width = 60
        '
        'tipoMov
        '
        Me.tipoMov.HeaderText = "Tipo mov."
        Me.tipoMov.Name = "tipoMov"
        Me.tipoMov.Visible = False
        Me.tipoMov.Width = 60
        '
        'tipotmp
        '
        Me.tipotmp.HeaderText = "tipotmp"
        Me.tipotmp.Name = "tipotmp"
        Me.tipotmp.Visible = False
        Me.tipotmp.Width = 60
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(0, 62)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(1016, 3)
        Me.fr_SeparacionH1.TabIndex = 45
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Location = New System.Drawing.Point(940, 10)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(68, 40)
        Me.cmd_Salir.TabIndex = 46
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Ayuda.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ayuda.Location = New System.Drawing.Point(868, 10)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(66, 40)
        Me.cmd_Ayuda.TabIndex = 47
        Me.cmd_Ayuda.Text = "Ayuda"
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BotonAyuda1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonAyuda1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAyuda1.Location = New System.Drawing.Point(868, 10)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(66, 40)
        Me.BotonAyuda1.TabIndex = 48
        Me.BotonAyuda1.Text = "?"
        Me.BotonAyuda1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(820, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 40)
        Me.Button4.TabIndex = 49
        Me.Button4.UseVisualStyleBackColor = False
        '
        'LocucionVoz1
        '
        Me.LocucionVoz1.IdAudio = ""
        Me.LocucionVoz1.Location = New System.Drawing.Point(772, 14)
        Me.LocucionVoz1.Name = "LocucionVoz1"
        Me.LocucionVoz1.Size = New System.Drawing.Size(40, 32)
        Me.LocucionVoz1.TabIndex = 50
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Location = New System.Drawing.Point(66, 16)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(600, 28)
        Me.lblTitulo.TabIndex = 51
        Me.lblTitulo.Text = "Movimientos de stock"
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
        Me.ImagenTitulo.TabIndex = 52
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'frmMovimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 738)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frmMovimientos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimientos de stock"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frStockActual.ResumeLayout(False)
        Me.frStockActual.PerformLayout()
        CType(Me.gridStockActual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frValInventarios.ResumeLayout(False)
        Me.frValInventarios.PerformLayout()
        CType(Me.gridInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents cmdLimpiar As System.Windows.Forms.Button
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents lblNomProducto As System.Windows.Forms.Label
    Friend WithEvents gridStockActual As System.Windows.Forms.DataGridView
    Friend WithEvents frStockActual As System.Windows.Forms.Panel
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents frValInventarios As System.Windows.Forms.Panel
    Friend WithEvents txtTotalActual As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gridInv As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotalAnterior As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdDeshacerFiltro As System.Windows.Forms.Button
    Friend WithEvents cmdImprimirValStock As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechaInv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_ant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cint_ant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blanco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_Actual As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
