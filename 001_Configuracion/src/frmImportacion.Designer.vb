<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportacion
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.frClientes = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.picNo_Nombre = New System.Windows.Forms.PictureBox()
        Me.picOK_Nombre = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Nombre = New System.Windows.Forms.Button()
        Me.picNo_Comercial = New System.Windows.Forms.PictureBox()
        Me.picOK_Comercial = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Apellidos = New System.Windows.Forms.Button()
        Me.picNo_Cif = New System.Windows.Forms.PictureBox()
        Me.picOK_Cif = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Cif = New System.Windows.Forms.Button()
        Me.picNo_Telefono = New System.Windows.Forms.PictureBox()
        Me.picOK_Telefono = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Telefono = New System.Windows.Forms.Button()
        Me.picNo_Movil = New System.Windows.Forms.PictureBox()
        Me.picOK_Movil = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Movil = New System.Windows.Forms.Button()
        Me.picNo_Email = New System.Windows.Forms.PictureBox()
        Me.picOK_Email = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Email = New System.Windows.Forms.Button()
        Me.picNo_Direccion = New System.Windows.Forms.PictureBox()
        Me.picOK_Direccion = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Direccion = New System.Windows.Forms.Button()
        Me.picNo_Poblacion = New System.Windows.Forms.PictureBox()
        Me.picOK_Poblacion = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Poblacion = New System.Windows.Forms.Button()
        Me.picNo_Provincia = New System.Windows.Forms.PictureBox()
        Me.picOK_Provincia = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_Provincia = New System.Windows.Forms.Button()
        Me.picNO_CP = New System.Windows.Forms.PictureBox()
        Me.picOK_CP = New System.Windows.Forms.PictureBox()
        Me.cmd_Cliente_CP = New System.Windows.Forms.Button()
        Me.frProductos = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.picNO_ProdCBarras = New System.Windows.Forms.PictureBox()
        Me.picOk_ProdCBarras = New System.Windows.Forms.PictureBox()
        Me.cmdProd_CBarras = New System.Windows.Forms.Button()
        Me.picNO_ProdStock = New System.Windows.Forms.PictureBox()
        Me.picOk_ProdStock = New System.Windows.Forms.PictureBox()
        Me.cmdProd_Stock = New System.Windows.Forms.Button()
        Me.picNO_ProdCoste = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblImportacionFinalizada = New System.Windows.Forms.Label()
        Me.cmdImportar = New System.Windows.Forms.Button()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.frClientes.SuspendLayout()
        CType(Me.picNo_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Comercial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Comercial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Cif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Cif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Telefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Telefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Movil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Movil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Poblacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Poblacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo_Provincia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_Provincia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNO_CP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOK_CP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frProductos.SuspendLayout()
        CType(Me.picNO_ProdCBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOk_ProdCBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNO_ProdStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOk_ProdStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNO_ProdCoste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdSalir)
        Me.Panel2.Controls.Add(Me.cmdImportar)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(643, 518)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.frProductos)
        Me.Panel3.Controls.Add(Me.frClientes)
        Me.Panel3.Location = New System.Drawing.Point(10, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(623, 406)
        Me.Panel3.TabIndex = 0
        '
        'frClientes
        '
        Me.frClientes.Controls.Add(Me.picNO_CP)
        Me.frClientes.Controls.Add(Me.picOK_CP)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_CP)
        Me.frClientes.Controls.Add(Me.picNo_Provincia)
        Me.frClientes.Controls.Add(Me.picOK_Provincia)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Provincia)
        Me.frClientes.Controls.Add(Me.picNo_Poblacion)
        Me.frClientes.Controls.Add(Me.picOK_Poblacion)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Poblacion)
        Me.frClientes.Controls.Add(Me.picNo_Direccion)
        Me.frClientes.Controls.Add(Me.picOK_Direccion)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Direccion)
        Me.frClientes.Controls.Add(Me.picNo_Email)
        Me.frClientes.Controls.Add(Me.picOK_Email)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Email)
        Me.frClientes.Controls.Add(Me.picNo_Movil)
        Me.frClientes.Controls.Add(Me.picOK_Movil)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Movil)
        Me.frClientes.Controls.Add(Me.picNo_Telefono)
        Me.frClientes.Controls.Add(Me.picOK_Telefono)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Telefono)
        Me.frClientes.Controls.Add(Me.picNo_Cif)
        Me.frClientes.Controls.Add(Me.picOK_Cif)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Cif)
        Me.frClientes.Controls.Add(Me.picNo_Comercial)
        Me.frClientes.Controls.Add(Me.picOK_Comercial)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Apellidos)
        Me.frClientes.Controls.Add(Me.picNo_Nombre)
        Me.frClientes.Controls.Add(Me.picOK_Nombre)
        Me.frClientes.Controls.Add(Me.cmd_Cliente_Nombre)
        Me.frClientes.Controls.Add(Me.Label5)
        Me.frClientes.Location = New System.Drawing.Point(0, 0)
        Me.frClientes.Name = "frClientes"
        Me.frClientes.Size = New System.Drawing.Size(310, 406)
        Me.frClientes.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(260, 30)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Clientes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picNo_Nombre
        '
        Me.picNo_Nombre.BackColor = System.Drawing.Color.Red
        Me.picNo_Nombre.Location = New System.Drawing.Point(270, 44)
        Me.picNo_Nombre.Name = "picNo_Nombre"
        Me.picNo_Nombre.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Nombre.TabIndex = 3
        Me.picNo_Nombre.TabStop = False
        Me.picNo_Nombre.Visible = False
        '
        'picOK_Nombre
        '
        Me.picOK_Nombre.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Nombre.Location = New System.Drawing.Point(270, 44)
        Me.picOK_Nombre.Name = "picOK_Nombre"
        Me.picOK_Nombre.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Nombre.TabIndex = 2
        Me.picOK_Nombre.TabStop = False
        '
        'cmd_Cliente_Nombre
        '
        Me.cmd_Cliente_Nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Nombre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Nombre.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Nombre.Location = New System.Drawing.Point(10, 40)
        Me.cmd_Cliente_Nombre.Name = "cmd_Cliente_Nombre"
        Me.cmd_Cliente_Nombre.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Nombre.TabIndex = 1
        Me.cmd_Cliente_Nombre.Text = "Nombre"
        Me.cmd_Cliente_Nombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Nombre.UseVisualStyleBackColor = False
        '
        'picNo_Comercial
        '
        Me.picNo_Comercial.BackColor = System.Drawing.Color.Red
        Me.picNo_Comercial.Location = New System.Drawing.Point(270, 80)
        Me.picNo_Comercial.Name = "picNo_Comercial"
        Me.picNo_Comercial.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Comercial.TabIndex = 6
        Me.picNo_Comercial.TabStop = False
        Me.picNo_Comercial.Visible = False
        '
        'picOK_Comercial
        '
        Me.picOK_Comercial.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Comercial.Location = New System.Drawing.Point(270, 80)
        Me.picOK_Comercial.Name = "picOK_Comercial"
        Me.picOK_Comercial.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Comercial.TabIndex = 5
        Me.picOK_Comercial.TabStop = False
        '
        'cmd_Cliente_Apellidos
        '
        Me.cmd_Cliente_Apellidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Apellidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Apellidos.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Apellidos.Location = New System.Drawing.Point(10, 76)
        Me.cmd_Cliente_Apellidos.Name = "cmd_Cliente_Apellidos"
        Me.cmd_Cliente_Apellidos.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Apellidos.TabIndex = 4
        Me.cmd_Cliente_Apellidos.Text = "Apellidos"
        Me.cmd_Cliente_Apellidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Apellidos.UseVisualStyleBackColor = False
        '
        'picNo_Cif
        '
        Me.picNo_Cif.BackColor = System.Drawing.Color.Red
        Me.picNo_Cif.Location = New System.Drawing.Point(270, 116)
        Me.picNo_Cif.Name = "picNo_Cif"
        Me.picNo_Cif.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Cif.TabIndex = 9
        Me.picNo_Cif.TabStop = False
        Me.picNo_Cif.Visible = False
        '
        'picOK_Cif
        '
        Me.picOK_Cif.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Cif.Location = New System.Drawing.Point(270, 116)
        Me.picOK_Cif.Name = "picOK_Cif"
        Me.picOK_Cif.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Cif.TabIndex = 8
        Me.picOK_Cif.TabStop = False
        '
        'cmd_Cliente_Cif
        '
        Me.cmd_Cliente_Cif.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Cif.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Cif.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Cif.Location = New System.Drawing.Point(10, 112)
        Me.cmd_Cliente_Cif.Name = "cmd_Cliente_Cif"
        Me.cmd_Cliente_Cif.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Cif.TabIndex = 7
        Me.cmd_Cliente_Cif.Text = "CIF"
        Me.cmd_Cliente_Cif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Cif.UseVisualStyleBackColor = False
        '
        'picNo_Telefono
        '
        Me.picNo_Telefono.BackColor = System.Drawing.Color.Red
        Me.picNo_Telefono.Location = New System.Drawing.Point(270, 152)
        Me.picNo_Telefono.Name = "picNo_Telefono"
        Me.picNo_Telefono.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Telefono.TabIndex = 12
        Me.picNo_Telefono.TabStop = False
        Me.picNo_Telefono.Visible = False
        '
        'picOK_Telefono
        '
        Me.picOK_Telefono.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Telefono.Location = New System.Drawing.Point(270, 152)
        Me.picOK_Telefono.Name = "picOK_Telefono"
        Me.picOK_Telefono.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Telefono.TabIndex = 11
        Me.picOK_Telefono.TabStop = False
        '
        'cmd_Cliente_Telefono
        '
        Me.cmd_Cliente_Telefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Telefono.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Telefono.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Telefono.Location = New System.Drawing.Point(10, 148)
        Me.cmd_Cliente_Telefono.Name = "cmd_Cliente_Telefono"
        Me.cmd_Cliente_Telefono.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Telefono.TabIndex = 10
        Me.cmd_Cliente_Telefono.Text = "Teléfono"
        Me.cmd_Cliente_Telefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Telefono.UseVisualStyleBackColor = False
        '
        'picNo_Movil
        '
        Me.picNo_Movil.BackColor = System.Drawing.Color.Red
        Me.picNo_Movil.Location = New System.Drawing.Point(270, 188)
        Me.picNo_Movil.Name = "picNo_Movil"
        Me.picNo_Movil.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Movil.TabIndex = 15
        Me.picNo_Movil.TabStop = False
        Me.picNo_Movil.Visible = False
        '
        'picOK_Movil
        '
        Me.picOK_Movil.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Movil.Location = New System.Drawing.Point(270, 188)
        Me.picOK_Movil.Name = "picOK_Movil"
        Me.picOK_Movil.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Movil.TabIndex = 14
        Me.picOK_Movil.TabStop = False
        '
        'cmd_Cliente_Movil
        '
        Me.cmd_Cliente_Movil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Movil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Movil.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Movil.Location = New System.Drawing.Point(10, 184)
        Me.cmd_Cliente_Movil.Name = "cmd_Cliente_Movil"
        Me.cmd_Cliente_Movil.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Movil.TabIndex = 13
        Me.cmd_Cliente_Movil.Text = "Móvil"
        Me.cmd_Cliente_Movil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Movil.UseVisualStyleBackColor = False
        '
        'picNo_Email
        '
        Me.picNo_Email.BackColor = System.Drawing.Color.Red
        Me.picNo_Email.Location = New System.Drawing.Point(270, 224)
        Me.picNo_Email.Name = "picNo_Email"
        Me.picNo_Email.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Email.TabIndex = 18
        Me.picNo_Email.TabStop = False
        Me.picNo_Email.Visible = False
        '
        'picOK_Email
        '
        Me.picOK_Email.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Email.Location = New System.Drawing.Point(270, 224)
        Me.picOK_Email.Name = "picOK_Email"
        Me.picOK_Email.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Email.TabIndex = 17
        Me.picOK_Email.TabStop = False
        '
        'cmd_Cliente_Email
        '
        Me.cmd_Cliente_Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Email.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Email.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Email.Location = New System.Drawing.Point(10, 220)
        Me.cmd_Cliente_Email.Name = "cmd_Cliente_Email"
        Me.cmd_Cliente_Email.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Email.TabIndex = 16
        Me.cmd_Cliente_Email.Text = "Email"
        Me.cmd_Cliente_Email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Email.UseVisualStyleBackColor = False
        '
        'picNo_Direccion
        '
        Me.picNo_Direccion.BackColor = System.Drawing.Color.Red
        Me.picNo_Direccion.Location = New System.Drawing.Point(270, 260)
        Me.picNo_Direccion.Name = "picNo_Direccion"
        Me.picNo_Direccion.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Direccion.TabIndex = 21
        Me.picNo_Direccion.TabStop = False
        Me.picNo_Direccion.Visible = False
        '
        'picOK_Direccion
        '
        Me.picOK_Direccion.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Direccion.Location = New System.Drawing.Point(270, 260)
        Me.picOK_Direccion.Name = "picOK_Direccion"
        Me.picOK_Direccion.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Direccion.TabIndex = 20
        Me.picOK_Direccion.TabStop = False
        '
        'cmd_Cliente_Direccion
        '
        Me.cmd_Cliente_Direccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Direccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Direccion.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Direccion.Location = New System.Drawing.Point(10, 256)
        Me.cmd_Cliente_Direccion.Name = "cmd_Cliente_Direccion"
        Me.cmd_Cliente_Direccion.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Direccion.TabIndex = 19
        Me.cmd_Cliente_Direccion.Text = "Dirección"
        Me.cmd_Cliente_Direccion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Direccion.UseVisualStyleBackColor = False
        '
        'picNo_Poblacion
        '
        Me.picNo_Poblacion.BackColor = System.Drawing.Color.Red
        Me.picNo_Poblacion.Location = New System.Drawing.Point(270, 296)
        Me.picNo_Poblacion.Name = "picNo_Poblacion"
        Me.picNo_Poblacion.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Poblacion.TabIndex = 24
        Me.picNo_Poblacion.TabStop = False
        Me.picNo_Poblacion.Visible = False
        '
        'picOK_Poblacion
        '
        Me.picOK_Poblacion.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Poblacion.Location = New System.Drawing.Point(270, 296)
        Me.picOK_Poblacion.Name = "picOK_Poblacion"
        Me.picOK_Poblacion.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Poblacion.TabIndex = 23
        Me.picOK_Poblacion.TabStop = False
        '
        'cmd_Cliente_Poblacion
        '
        Me.cmd_Cliente_Poblacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Poblacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Poblacion.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Poblacion.Location = New System.Drawing.Point(10, 292)
        Me.cmd_Cliente_Poblacion.Name = "cmd_Cliente_Poblacion"
        Me.cmd_Cliente_Poblacion.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Poblacion.TabIndex = 22
        Me.cmd_Cliente_Poblacion.Text = "Población"
        Me.cmd_Cliente_Poblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Poblacion.UseVisualStyleBackColor = False
        '
        'picNo_Provincia
        '
        Me.picNo_Provincia.BackColor = System.Drawing.Color.Red
        Me.picNo_Provincia.Location = New System.Drawing.Point(270, 332)
        Me.picNo_Provincia.Name = "picNo_Provincia"
        Me.picNo_Provincia.Size = New System.Drawing.Size(24, 24)
        Me.picNo_Provincia.TabIndex = 27
        Me.picNo_Provincia.TabStop = False
        Me.picNo_Provincia.Visible = False
        '
        'picOK_Provincia
        '
        Me.picOK_Provincia.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_Provincia.Location = New System.Drawing.Point(270, 332)
        Me.picOK_Provincia.Name = "picOK_Provincia"
        Me.picOK_Provincia.Size = New System.Drawing.Size(24, 24)
        Me.picOK_Provincia.TabIndex = 26
        Me.picOK_Provincia.TabStop = False
        '
        'cmd_Cliente_Provincia
        '
        Me.cmd_Cliente_Provincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_Provincia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_Provincia.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_Provincia.Location = New System.Drawing.Point(10, 328)
        Me.cmd_Cliente_Provincia.Name = "cmd_Cliente_Provincia"
        Me.cmd_Cliente_Provincia.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_Provincia.TabIndex = 25
        Me.cmd_Cliente_Provincia.Text = "Provincia"
        Me.cmd_Cliente_Provincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_Provincia.UseVisualStyleBackColor = False
        '
        'picNO_CP
        '
        Me.picNO_CP.BackColor = System.Drawing.Color.Red
        Me.picNO_CP.Location = New System.Drawing.Point(270, 368)
        Me.picNO_CP.Name = "picNO_CP"
        Me.picNO_CP.Size = New System.Drawing.Size(24, 24)
        Me.picNO_CP.TabIndex = 30
        Me.picNO_CP.TabStop = False
        Me.picNO_CP.Visible = False
        '
        'picOK_CP
        '
        Me.picOK_CP.BackColor = System.Drawing.Color.LimeGreen
        Me.picOK_CP.Location = New System.Drawing.Point(270, 368)
        Me.picOK_CP.Name = "picOK_CP"
        Me.picOK_CP.Size = New System.Drawing.Size(24, 24)
        Me.picOK_CP.TabIndex = 29
        Me.picOK_CP.TabStop = False
        '
        'cmd_Cliente_CP
        '
        Me.cmd_Cliente_CP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmd_Cliente_CP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Cliente_CP.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cliente_CP.Location = New System.Drawing.Point(10, 364)
        Me.cmd_Cliente_CP.Name = "cmd_Cliente_CP"
        Me.cmd_Cliente_CP.Size = New System.Drawing.Size(250, 32)
        Me.cmd_Cliente_CP.TabIndex = 28
        Me.cmd_Cliente_CP.Text = "Código postal"
        Me.cmd_Cliente_CP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Cliente_CP.UseVisualStyleBackColor = False
        '
        'frProductos
        '
        Me.frProductos.Controls.Add(Me.picNO_ProdStock)
        Me.frProductos.Controls.Add(Me.picOk_ProdStock)
        Me.frProductos.Controls.Add(Me.cmdProd_Stock)
        Me.frProductos.Controls.Add(Me.picNO_ProdCBarras)
        Me.frProductos.Controls.Add(Me.picOk_ProdCBarras)
        Me.frProductos.Controls.Add(Me.cmdProd_CBarras)
        Me.frProductos.Controls.Add(Me.picNO_ProdCoste)
        Me.frProductos.Controls.Add(Me.Label4)
        Me.frProductos.Location = New System.Drawing.Point(316, 0)
        Me.frProductos.Name = "frProductos"
        Me.frProductos.Size = New System.Drawing.Size(307, 150)
        Me.frProductos.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(260, 30)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Productos"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picNO_ProdCBarras
        '
        Me.picNO_ProdCBarras.BackColor = System.Drawing.Color.Red
        Me.picNO_ProdCBarras.Location = New System.Drawing.Point(270, 44)
        Me.picNO_ProdCBarras.Name = "picNO_ProdCBarras"
        Me.picNO_ProdCBarras.Size = New System.Drawing.Size(24, 24)
        Me.picNO_ProdCBarras.TabIndex = 3
        Me.picNO_ProdCBarras.TabStop = False
        Me.picNO_ProdCBarras.Visible = False
        '
        'picOk_ProdCBarras
        '
        Me.picOk_ProdCBarras.BackColor = System.Drawing.Color.LimeGreen
        Me.picOk_ProdCBarras.Location = New System.Drawing.Point(270, 44)
        Me.picOk_ProdCBarras.Name = "picOk_ProdCBarras"
        Me.picOk_ProdCBarras.Size = New System.Drawing.Size(24, 24)
        Me.picOk_ProdCBarras.TabIndex = 2
        Me.picOk_ProdCBarras.TabStop = False
        '
        'cmdProd_CBarras
        '
        Me.cmdProd_CBarras.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdProd_CBarras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProd_CBarras.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProd_CBarras.Location = New System.Drawing.Point(10, 40)
        Me.cmdProd_CBarras.Name = "cmdProd_CBarras"
        Me.cmdProd_CBarras.Size = New System.Drawing.Size(250, 32)
        Me.cmdProd_CBarras.TabIndex = 1
        Me.cmdProd_CBarras.Text = "Código de barras"
        Me.cmdProd_CBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdProd_CBarras.UseVisualStyleBackColor = False
        '
        'picNO_ProdStock
        '
        Me.picNO_ProdStock.BackColor = System.Drawing.Color.Red
        Me.picNO_ProdStock.Location = New System.Drawing.Point(270, 80)
        Me.picNO_ProdStock.Name = "picNO_ProdStock"
        Me.picNO_ProdStock.Size = New System.Drawing.Size(24, 24)
        Me.picNO_ProdStock.TabIndex = 6
        Me.picNO_ProdStock.TabStop = False
        Me.picNO_ProdStock.Visible = False
        '
        'picOk_ProdStock
        '
        Me.picOk_ProdStock.BackColor = System.Drawing.Color.LimeGreen
        Me.picOk_ProdStock.Location = New System.Drawing.Point(270, 80)
        Me.picOk_ProdStock.Name = "picOk_ProdStock"
        Me.picOk_ProdStock.Size = New System.Drawing.Size(24, 24)
        Me.picOk_ProdStock.TabIndex = 5
        Me.picOk_ProdStock.TabStop = False
        '
        'cmdProd_Stock
        '
        Me.cmdProd_Stock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdProd_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProd_Stock.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProd_Stock.Location = New System.Drawing.Point(10, 76)
        Me.cmdProd_Stock.Name = "cmdProd_Stock"
        Me.cmdProd_Stock.Size = New System.Drawing.Size(250, 32)
        Me.cmdProd_Stock.TabIndex = 4
        Me.cmdProd_Stock.Text = "Stock"
        Me.cmdProd_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdProd_Stock.UseVisualStyleBackColor = False
        '
        'picNO_ProdCoste
        '
        Me.picNO_ProdCoste.BackColor = System.Drawing.Color.Red
        Me.picNO_ProdCoste.Location = New System.Drawing.Point(270, 116)
        Me.picNO_ProdCoste.Name = "picNO_ProdCoste"
        Me.picNO_ProdCoste.Size = New System.Drawing.Size(24, 24)
        Me.picNO_ProdCoste.TabIndex = 7
        Me.picNO_ProdCoste.TabStop = False
        Me.picNO_ProdCoste.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblImportacionFinalizada)
        Me.Panel5.Location = New System.Drawing.Point(326, 160)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(307, 90)
        Me.Panel5.TabIndex = 1
        '
        'lblImportacionFinalizada
        '
        Me.lblImportacionFinalizada.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImportacionFinalizada.ForeColor = System.Drawing.Color.Black
        Me.lblImportacionFinalizada.Location = New System.Drawing.Point(10, 10)
        Me.lblImportacionFinalizada.Name = "lblImportacionFinalizada"
        Me.lblImportacionFinalizada.Size = New System.Drawing.Size(287, 70)
        Me.lblImportacionFinalizada.TabIndex = 0
        Me.lblImportacionFinalizada.Text = "Importación finalizada"
        Me.lblImportacionFinalizada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblImportacionFinalizada.Visible = False
        '
        'cmdImportar
        '
        Me.cmdImportar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdImportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImportar.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImportar.Location = New System.Drawing.Point(334, 432)
        Me.cmdImportar.Name = "cmdImportar"
        Me.cmdImportar.Size = New System.Drawing.Size(261, 73)
        Me.cmdImportar.TabIndex = 3
        Me.cmdImportar.Text = "Importar"
        Me.cmdImportar.UseVisualStyleBackColor = False
        '
        'cmdSalir
        '
        Me.cmdSalir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalir.Font = New System.Drawing.Font("Calibri", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalir.Location = New System.Drawing.Point(48, 432)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(261, 73)
        Me.cmdSalir.TabIndex = 2
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.UseVisualStyleBackColor = False
        '
        'frmImportacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 520)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmImportacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmImportacion"
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.frClientes.ResumeLayout(False)
        CType(Me.picNo_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Comercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Comercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Cif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Cif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Telefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Telefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Movil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Movil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Poblacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Poblacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo_Provincia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_Provincia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNO_CP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOK_CP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frProductos.ResumeLayout(False)
        CType(Me.picNO_ProdCBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOk_ProdCBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNO_ProdStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOk_ProdStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNO_ProdCoste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdImportar As System.Windows.Forms.Button
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents lblImportacionFinalizada As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents frClientes As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picNO_CP As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_CP As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_CP As System.Windows.Forms.Button
    Friend WithEvents picNo_Provincia As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Provincia As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Provincia As System.Windows.Forms.Button
    Friend WithEvents picNo_Poblacion As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Poblacion As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Poblacion As System.Windows.Forms.Button
    Friend WithEvents picNo_Direccion As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Direccion As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Direccion As System.Windows.Forms.Button
    Friend WithEvents picNo_Email As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Email As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Email As System.Windows.Forms.Button
    Friend WithEvents picNo_Movil As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Movil As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Movil As System.Windows.Forms.Button
    Friend WithEvents picNo_Telefono As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Telefono As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Telefono As System.Windows.Forms.Button
    Friend WithEvents picNo_Cif As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Cif As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Cif As System.Windows.Forms.Button
    Friend WithEvents picNo_Comercial As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Comercial As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Apellidos As System.Windows.Forms.Button
    Friend WithEvents picNo_Nombre As System.Windows.Forms.PictureBox
    Friend WithEvents picOK_Nombre As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_Cliente_Nombre As System.Windows.Forms.Button
    Friend WithEvents frProductos As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picNO_ProdCBarras As System.Windows.Forms.PictureBox
    Friend WithEvents picOk_ProdCBarras As System.Windows.Forms.PictureBox
    Friend WithEvents cmdProd_CBarras As System.Windows.Forms.Button
    Friend WithEvents picNO_ProdStock As System.Windows.Forms.PictureBox
    Friend WithEvents picOk_ProdStock As System.Windows.Forms.PictureBox
    Friend WithEvents cmdProd_Stock As System.Windows.Forms.Button
    Friend WithEvents picNO_ProdCoste As PictureBox
End Class
