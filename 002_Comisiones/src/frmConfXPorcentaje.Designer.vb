Partial Class frmConfXPorcentaje
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfXPorcentaje))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelFilters = New System.Windows.Forms.Panel()
        Me.PanelSummary = New System.Windows.Forms.Panel()
        Me.ListCommissions = New System.Windows.Forms.ListBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.PanelRates = New System.Windows.Forms.Panel()
        Me.lblTotalFilas = New System.Windows.Forms.Label()
        Me.ButtonConfirm = New System.Windows.Forms.Button()
        Me.ButtonEdit = New System.Windows.Forms.Button()
        Me.PictureLogo = New System.Windows.Forms.PictureBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.PanelInput = New System.Windows.Forms.Panel()
        Me.PanelBody = New System.Windows.Forms.Panel()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.btnXCampos = New System.Windows.Forms.Button()
        Me.TouchPanel = New PanelTactil.PanelTactil()
        Me.LabelAmount = New System.Windows.Forms.Label()
        Me.PanelLegend = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtFiltroWhere = New System.Windows.Forms.TextBox()
        Me.btnAyudaFiltroWhere = New System.Windows.Forms.Button()
        Me.btnGuardarFiltro = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFiltros = New System.Windows.Forms.Button()
        Me.ListBoxFiltro = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.TextPercentage = New System.Windows.Forms.TextBox()
        Me.LabelRange = New System.Windows.Forms.Label()
        Me.LabelMinimum = New System.Windows.Forms.Label()
        Me.LabelMaximum = New System.Windows.Forms.Label()
        Me.TextRate = New System.Windows.Forms.TextBox()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.GridRates = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnImportaReglas = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btBajar = New System.Windows.Forms.Button()
        Me.btSubir = New System.Windows.Forms.Button()
        Me.PanelPercentage = New System.Windows.Forms.Panel()
        Me.LabelPercentage = New System.Windows.Forms.Label()
        Me.LabelCategory = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelCaption = New System.Windows.Forms.Label()
        Me.LabelHint = New System.Windows.Forms.Label()
        Me.txtPI = New System.Windows.Forms.TextBox()
        Me.PanelFilters.SuspendLayout()
        Me.PanelSummary.SuspendLayout()
        Me.PanelRates.SuspendLayout()
        CType(Me.PictureLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeader.SuspendLayout()
        Me.PanelInput.SuspendLayout()
        Me.PanelBody.SuspendLayout()
        Me.PanelLegend.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.GridRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFilters
        '
        Me.PanelFilters.BackColor = System.Drawing.SystemColors.ControlText
        Me.PanelFilters.Controls.Add(Me.PanelSummary)
        Me.PanelFilters.Controls.Add(Me.ButtonClose)
        Me.PanelFilters.Controls.Add(Me.PanelRates)
        Me.PanelFilters.Controls.Add(Me.PictureLogo)
        Me.PanelFilters.Controls.Add(Me.LabelTitle)
        Me.PanelFilters.Controls.Add(Me.PanelHeader)
        Me.PanelFilters.Controls.Add(Me.LabelPercentage)
        Me.PanelFilters.Controls.Add(Me.txtPI)
        Me.PanelFilters.Controls.Add(Me.LabelCategory)
        Me.PanelFilters.Controls.Add(Me.LabelDescription)
        Me.PanelFilters.Controls.Add(Me.LabelCaption)
        Me.PanelFilters.Controls.Add(Me.LabelHint)
        Me.PanelFilters.Location = New System.Drawing.Point(3, 6)
        Me.PanelFilters.Name = "Panel1"
        Me.PanelFilters.Size = New System.Drawing.Size(957, 758)
        Me.PanelFilters.TabIndex = 1
        '
        'PanelSummary
        '
        Me.PanelSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelSummary.Controls.Add(Me.ListCommissions)
        Me.PanelSummary.Controls.Add(Me.ButtonSave)
        Me.PanelSummary.Controls.Add(Me.ButtonCancel)
        Me.PanelSummary.Controls.Add(Me.ButtonDelete)
        Me.PanelSummary.Controls.Add(Me.ButtonAdd)
        Me.PanelSummary.Location = New System.Drawing.Point(3, 69)
        Me.PanelSummary.Name = "Panel5"
        Me.PanelSummary.Size = New System.Drawing.Size(82, 674)
        Me.PanelSummary.TabIndex = 1
        '
        'ListCommissions
        '
        Me.ListCommissions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListCommissions.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ListCommissions.FormattingEnabled = True
        Me.ListCommissions.ItemHeight = 17
        Me.ListCommissions.Items.AddRange(New Object() {"Nuevo", "Editar", "Eliminar", "Ejecutar", "Acciones", "Rep. Excel", "Rep. PDF"})
        Me.ListCommissions.Location = New System.Drawing.Point(6, 12)
        Me.ListCommissions.Name = "ListBoxCampos"
        Me.ListCommissions.Size = New System.Drawing.Size(106, 225)
        Me.ListCommissions.TabIndex = 0
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.LightGray
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSave.Location = New System.Drawing.Point(47, 464)
        Me.ButtonSave.Name = "btnActualizar"
        Me.ButtonSave.Size = New System.Drawing.Size(20, 20)
        Me.ButtonSave.TabIndex = 48
        Me.ButtonSave.UseVisualStyleBackColor = False
        Me.ButtonSave.Visible = False
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.Silver
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonCancel.Location = New System.Drawing.Point(47, 464)
        Me.ButtonCancel.Name = "btnCancelar"
        Me.ButtonCancel.Size = New System.Drawing.Size(20, 20)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.UseVisualStyleBackColor = False
        Me.ButtonCancel.Visible = False
        '
        'ButtonDelete
        '
        Me.ButtonDelete.BackColor = System.Drawing.Color.DarkGray
        Me.ButtonDelete.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.ButtonDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDelete.Location = New System.Drawing.Point(47, 464)
        Me.ButtonDelete.Name = "btnOK"
        Me.ButtonDelete.Size = New System.Drawing.Size(20, 20)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.UseVisualStyleBackColor = False
        Me.ButtonDelete.Visible = False
        '
        'ButtonAdd
        '
        Me.ButtonAdd.BackColor = System.Drawing.Color.Gray
        Me.ButtonAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAdd.Location = New System.Drawing.Point(47, 464)
        Me.ButtonAdd.Name = "btnExcel"
        Me.ButtonAdd.Size = New System.Drawing.Size(20, 20)
        Me.ButtonAdd.TabIndex = 2
        Me.ButtonAdd.UseVisualStyleBackColor = False
        Me.ButtonAdd.Visible = False
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Image = CType(resources.GetObject("btnPDF.Image"), System.Drawing.Image)
        Me.ButtonClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonClose.Location = New System.Drawing.Point(47, 464)
        Me.ButtonClose.Name = "btnPDF"
        Me.ButtonClose.Size = New System.Drawing.Size(20, 20)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'PanelRates
        '
        Me.PanelRates.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.PanelRates.Controls.Add(Me.lblTotalFilas)
        Me.PanelRates.Controls.Add(Me.ButtonConfirm)
        Me.PanelRates.Controls.Add(Me.ButtonEdit)
        Me.PanelRates.Location = New System.Drawing.Point(758, 9)
        Me.PanelRates.Name = "Panel7"
        Me.PanelRates.Size = New System.Drawing.Size(182, 21)
        Me.PanelRates.TabIndex = 45
        '
        'lblTotalFilas
        '
        Me.lblTotalFilas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFilas.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotalFilas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotalFilas.Location = New System.Drawing.Point(85, 5)
        Me.lblTotalFilas.Name = "lblTotalFilas"
        Me.lblTotalFilas.Size = New System.Drawing.Size(42, 14)
        Me.lblTotalFilas.TabIndex = 2
        Me.lblTotalFilas.Text = resources.GetString("lblTotalFilas.Text")
        Me.lblTotalFilas.Visible = False
        '
        'ButtonConfirm
        '
        Me.ButtonConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ButtonConfirm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonConfirm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonConfirm.Image = CType(resources.GetObject("btnSigReg.Image"), System.Drawing.Image)
        Me.ButtonConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonConfirm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonConfirm.Location = New System.Drawing.Point(159, 1)
        Me.ButtonConfirm.Name = "btnSigReg"
        Me.ButtonConfirm.Size = New System.Drawing.Size(20, 20)
        Me.ButtonConfirm.TabIndex = 1
        Me.ButtonConfirm.Text = "Aceptar"
        Me.ButtonConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ButtonConfirm.UseVisualStyleBackColor = False
        Me.ButtonConfirm.Visible = False
        '
        'ButtonEdit
        '
        Me.ButtonEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.ButtonEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEdit.Image = CType(resources.GetObject("btnAntReg.Image"), System.Drawing.Image)
        Me.ButtonEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonEdit.Location = New System.Drawing.Point(3, 1)
        Me.ButtonEdit.Name = "btnAntReg"
        Me.ButtonEdit.Size = New System.Drawing.Size(20, 20)
        Me.ButtonEdit.TabIndex = 0
        Me.ButtonEdit.Text = "Editar"
        Me.ButtonEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ButtonEdit.UseVisualStyleBackColor = False
        '
        'PictureLogo
        '
        Me.PictureLogo.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureLogo.Location = New System.Drawing.Point(21, 18)
        Me.PictureLogo.Name = "PictureBox2"
        Me.PictureLogo.Size = New System.Drawing.Size(39, 36)
        Me.PictureLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureLogo.TabIndex = 40
        Me.PictureLogo.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTitle.Location = New System.Drawing.Point(78, 26)
        Me.LabelTitle.Name = "Label3"
        Me.LabelTitle.Size = New System.Drawing.Size(255, 20)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "Porcentaje Para Calcular"
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.PanelHeader.Controls.Add(Me.PanelInput)
        Me.PanelHeader.Controls.Add(Me.PanelButtons)
        Me.PanelHeader.Controls.Add(Me.PanelGrid)
        Me.PanelHeader.Controls.Add(Me.btnImportaReglas)
        Me.PanelHeader.Controls.Add(Me.btnEliminar)
        Me.PanelHeader.Controls.Add(Me.btBajar)
        Me.PanelHeader.Controls.Add(Me.btSubir)
        Me.PanelHeader.Controls.Add(Me.PanelPercentage)
        Me.PanelHeader.Location = New System.Drawing.Point(89, 69)
        Me.PanelHeader.Name = "Panel9"
        Me.PanelHeader.Size = New System.Drawing.Size(864, 374)
        Me.PanelHeader.TabIndex = 41
        '
        'PanelInput
        '
        Me.PanelInput.Controls.Add(Me.PanelBody)
        Me.PanelInput.Controls.Add(Me.PanelLegend)
        Me.PanelInput.Controls.Add(Me.LabelStatus)
        Me.PanelInput.Location = New System.Drawing.Point(0, 321)
        Me.PanelInput.Name = "Panel8"
        Me.PanelInput.Size = New System.Drawing.Size(864, 53)
        Me.PanelInput.TabIndex = 2
        Me.PanelInput.Visible = False
        '
        'PanelBody
        '
        Me.PanelBody.Controls.Add(Me.LabelTotal)
        Me.PanelBody.Controls.Add(Me.btnXCampos)
        Me.PanelBody.Controls.Add(Me.TouchPanel)
        Me.PanelBody.Controls.Add(Me.LabelAmount)
        Me.PanelBody.Location = New System.Drawing.Point(0, 0)
        Me.PanelBody.Name = "Panel10"
        Me.PanelBody.Size = New System.Drawing.Size(864, 48)
        Me.PanelBody.TabIndex = 2
        '
        'LabelTotal
        '
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.Location = New System.Drawing.Point(30, -7)
        Me.LabelTotal.Name = "Label2"
        Me.LabelTotal.Size = New System.Drawing.Size(176, 27)
        Me.LabelTotal.TabIndex = 50
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnXCampos
        '
        Me.btnXCampos.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnXCampos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXCampos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXCampos.Image = CType(resources.GetObject("btnXCampos.Image"), System.Drawing.Image)
        Me.btnXCampos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnXCampos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnXCampos.Location = New System.Drawing.Point(245, 14)
        Me.btnXCampos.Name = "btnXCampos"
        Me.btnXCampos.Size = New System.Drawing.Size(126, 28)
        Me.btnXCampos.TabIndex = 47
        Me.btnXCampos.Text = "Porcentaje"
        Me.btnXCampos.UseVisualStyleBackColor = True
        '
        'TouchPanel
        '
        Me.TouchPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.TouchPanel.ColorActivado = True
        Me.TouchPanel.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.TouchPanel.ColorVisible = True
        Me.TouchPanel.FlechaDerVisible = True
        Me.TouchPanel.FlechaIzqVisible = True
        Me.TouchPanel.Location = New System.Drawing.Point(200, 3)
        Me.TouchPanel.MovimientoActivado = True
        Me.TouchPanel.MovimientoVisible = True
        Me.TouchPanel.Name = "PanelTactil1"
        Me.TouchPanel.NumColumnasPanelInterno = 5
        Me.TouchPanel.NumFilasPanelInterno = 5
        Me.TouchPanel.Size = New System.Drawing.Size(616, 35)
        Me.TouchPanel.TabIndex = 49
        '
        'LabelAmount
        '
        Me.LabelAmount.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAmount.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAmount.Location = New System.Drawing.Point(3, 14)
        Me.LabelAmount.Name = "Label4"
        Me.LabelAmount.Size = New System.Drawing.Size(31, 27)
        Me.LabelAmount.TabIndex = 51
        Me.LabelAmount.Text = "id"
        Me.LabelAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLegend
        '
        Me.PanelLegend.Controls.Add(Me.PictureBox1)
        Me.PanelLegend.Controls.Add(Me.txtFiltroWhere)
        Me.PanelLegend.Controls.Add(Me.btnAyudaFiltroWhere)
        Me.PanelLegend.Controls.Add(Me.btnGuardarFiltro)
        Me.PanelLegend.Controls.Add(Me.Label1)
        Me.PanelLegend.Controls.Add(Me.btnFiltros)
        Me.PanelLegend.Controls.Add(Me.ListBoxFiltro)
        Me.PanelLegend.Controls.Add(Me.Label5)
        Me.PanelLegend.Location = New System.Drawing.Point(0, 151)
        Me.PanelLegend.Name = "Panel11"
        Me.PanelLegend.Size = New System.Drawing.Size(864, 164)
        Me.PanelLegend.TabIndex = 1
        Me.PanelLegend.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(139, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'txtFiltroWhere
        '
        Me.txtFiltroWhere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFiltroWhere.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltroWhere.Location = New System.Drawing.Point(11, 55)
        Me.txtFiltroWhere.Name = "txtFiltroWhere"
        Me.txtFiltroWhere.Size = New System.Drawing.Size(408, 20)
        Me.txtFiltroWhere.TabIndex = 11
        Me.txtFiltroWhere.Text = "efum like '%FEDER%' and ciclo like '%2016%' and iconos=0 order by efum"
        Me.txtFiltroWhere.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'btnAyudaFiltroWhere
        '
        Me.btnAyudaFiltroWhere.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnAyudaFiltroWhere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAyudaFiltroWhere.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAyudaFiltroWhere.Image = CType(resources.GetObject("btnAyudaFiltroWhere.Image"), System.Drawing.Image)
        Me.btnAyudaFiltroWhere.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAyudaFiltroWhere.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAyudaFiltroWhere.Location = New System.Drawing.Point(71, 10)
        Me.btnAyudaFiltroWhere.Name = "btnAyudaFiltroWhere"
        Me.btnAyudaFiltroWhere.Size = New System.Drawing.Size(5, 5)
        Me.btnAyudaFiltroWhere.TabIndex = 10
        Me.btnAyudaFiltroWhere.Text = "Ayuda"
        Me.btnAyudaFiltroWhere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAyudaFiltroWhere.UseVisualStyleBackColor = False
        '
        'btnGuardarFiltro
        '
        Me.btnGuardarFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnGuardarFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardarFiltro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarFiltro.Image = CType(resources.GetObject("btnGuardarFiltro.Image"), System.Drawing.Image)
        Me.btnGuardarFiltro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGuardarFiltro.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGuardarFiltro.Location = New System.Drawing.Point(102, 26)
        Me.btnGuardarFiltro.Name = "btnGuardarFiltro"
        Me.btnGuardarFiltro.Size = New System.Drawing.Size(84, 22)
        Me.btnGuardarFiltro.TabIndex = 8
        Me.btnGuardarFiltro.Text = "Guardar"
        Me.btnGuardarFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarFiltro.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Filtro Where"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFiltros
        '
        Me.btnFiltros.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnFiltros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltros.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltros.Image = CType(resources.GetObject("btnFiltros.Image"), System.Drawing.Image)
        Me.btnFiltros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltros.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFiltros.Location = New System.Drawing.Point(712, 88)
        Me.btnFiltros.Name = "btnFiltros"
        Me.btnFiltros.Size = New System.Drawing.Size(149, 39)
        Me.btnFiltros.TabIndex = 3
        Me.btnFiltros.Text = "Aplicar Reglas"
        Me.btnFiltros.UseVisualStyleBackColor = False
        '
        'ListBoxFiltro
        '
        Me.ListBoxFiltro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxFiltro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxFiltro.FormattingEnabled = True
        Me.ListBoxFiltro.ItemHeight = 14
        Me.ListBoxFiltro.Location = New System.Drawing.Point(520, 19)
        Me.ListBoxFiltro.Name = "ListBoxFiltro"
        Me.ListBoxFiltro.Size = New System.Drawing.Size(187, 46)
        Me.ListBoxFiltro.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(424, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 14)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Filtros Grabados"
        '
        'LabelStatus
        '
        Me.LabelStatus.Font = New System.Drawing.Font("Arial", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LabelStatus.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelStatus.Location = New System.Drawing.Point(800, 54)
        Me.LabelStatus.Name = "Label6"
        Me.LabelStatus.Size = New System.Drawing.Size(36, 18)
        Me.LabelStatus.TabIndex = 12
        Me.LabelStatus.Text = "Filtro"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelButtons
        '
        Me.PanelButtons.Controls.Add(Me.TextPercentage)
        Me.PanelButtons.Controls.Add(Me.LabelRange)
        Me.PanelButtons.Controls.Add(Me.LabelMinimum)
        Me.PanelButtons.Controls.Add(Me.LabelMaximum)
        Me.PanelButtons.Controls.Add(Me.TextRate)
        Me.PanelButtons.Controls.Add(Me.LabelUnit)
        Me.PanelButtons.Controls.Add(Me.LabelNote)
        Me.PanelButtons.Location = New System.Drawing.Point(0, 3)
        Me.PanelButtons.Name = "Panel14"
        Me.PanelButtons.Size = New System.Drawing.Size(864, 141)
        Me.PanelButtons.TabIndex = 0
        '
        'TextPercentage
        '
        Me.TextPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextPercentage.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextPercentage.Location = New System.Drawing.Point(64, 19)
        Me.TextPercentage.MaxLength = 60
        Me.TextPercentage.Name = "txtConceptoRec"
        Me.TextPercentage.Size = New System.Drawing.Size(200, 20)
        Me.TextPercentage.TabIndex = 104
        '
        'LabelRange
        '
        Me.LabelRange.AutoSize = True
        Me.LabelRange.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.LabelRange.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRange.Location = New System.Drawing.Point(3, 118)
        Me.LabelRange.Name = "Label7"
        Me.LabelRange.Size = New System.Drawing.Size(451, 20)
        Me.LabelRange.TabIndex = 50
        Me.LabelRange.Text = "Calcular % Sobre la Suma de Conceptos"
        '
        'LabelMinimum
        '
        Me.LabelMinimum.AutoSize = True
        Me.LabelMinimum.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.LabelMinimum.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelMinimum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMinimum.Location = New System.Drawing.Point(3, 4)
        Me.LabelMinimum.Name = "Label8"
        Me.LabelMinimum.Size = New System.Drawing.Size(424, 20)
        Me.LabelMinimum.TabIndex = 53
        Me.LabelMinimum.Text = "Buscar En Detalle de Documentos Cargados"
        '
        'LabelMaximum
        '
        Me.LabelMaximum.AutoSize = True
        Me.LabelMaximum.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelMaximum.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelMaximum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMaximum.Location = New System.Drawing.Point(0, 21)
        Me.LabelMaximum.Name = "Label9"
        Me.LabelMaximum.Size = New System.Drawing.Size(58, 14)
        Me.LabelMaximum.TabIndex = 56
        Me.LabelMaximum.Text = "Concepto"
        '
        'TextRate
        '
        Me.TextRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextRate.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextRate.Location = New System.Drawing.Point(64, 60)
        Me.TextRate.MaxLength = 60
        Me.TextRate.Name = "txtPocentajeConceptoRec"
        Me.TextRate.Size = New System.Drawing.Size(200, 20)
        Me.TextRate.TabIndex = 104
        '
        'LabelUnit
        '
        Me.LabelUnit.AutoSize = True
        Me.LabelUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelUnit.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelUnit.Location = New System.Drawing.Point(0, 62)
        Me.LabelUnit.Name = "Label10"
        Me.LabelUnit.Size = New System.Drawing.Size(58, 14)
        Me.LabelUnit.TabIndex = 56
        Me.LabelUnit.Text = "Concepto"
        '
        'LabelNote
        '
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelNote.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelNote.Location = New System.Drawing.Point(0, 79)
        Me.LabelNote.Name = "Label11"
        Me.LabelNote.Size = New System.Drawing.Size(35, 14)
        Me.LabelNote.TabIndex = 58
        Me.LabelNote.Text = "Monto"
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.GridRates)
        Me.PanelGrid.Location = New System.Drawing.Point(3, 25)
        Me.PanelGrid.Name = "Panel1h"
        Me.PanelGrid.Size = New System.Drawing.Size(856, 86)
        Me.PanelGrid.TabIndex = 1
        '
        'GridRates
        '
        Me.GridRates.AllowUserToAddRows = False
        Me.GridRates.AllowUserToDeleteRows = False
        Me.GridRates.AllowUserToOrderColumns = True
        Me.GridRates.AllowUserToResizeColumns = False
        Me.GridRates.AllowUserToResizeRows = False
        Me.GridRates.BackgroundColor = System.Drawing.Color.White
        Me.GridRates.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridRates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRates.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRates.GridColor = System.Drawing.Color.WhiteSmoke
        Me.GridRates.Location = New System.Drawing.Point(0, 0)
        Me.GridRates.Name = "DataGridView1"
        Me.GridRates.ReadOnly = True
        Me.GridRates.RowHeadersVisible = False
        Me.GridRates.Size = New System.Drawing.Size(856, 86)
        Me.GridRates.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "ID"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Campo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn2.Name = "Id"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Velecimiento"
        Me.DataGridViewTextBoxColumn3.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Monto"
        Me.DataGridViewTextBoxColumn3.Name = "Velecimiento"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Minimo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Porcentaje"
        Me.DataGridViewTextBoxColumn4.Name = "Minimo"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IdConceptoCalcular"
        Me.DataGridViewTextBoxColumn5.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "idconceptocalcular"
        Me.DataGridViewTextBoxColumn5.Name = "IdConceptoCalcular"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Troncal"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tipo de Opc."
        Me.DataGridViewTextBoxColumn6.Name = "Tipo de Opc."
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Tamanio"
        Me.DataGridViewTextBoxColumn7.HeaderText = "tamañño"
        Me.DataGridViewTextBoxColumn7.Name = "Tamanio"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'btnImportaReglas
        '
        Me.btnImportaReglas.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnImportaReglas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportaReglas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportaReglas.Image = CType(resources.GetObject("btnImportaReglas.Image"), System.Drawing.Image)
        Me.btnImportaReglas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportaReglas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnImportaReglas.Location = New System.Drawing.Point(815, 27)
        Me.btnImportaReglas.Name = "btnImportaReglas"
        Me.btnImportaReglas.Size = New System.Drawing.Size(114, 28)
        Me.btnImportaReglas.TabIndex = 48
        Me.btnImportaReglas.Text = "Importar Reglas"
        Me.btnImportaReglas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImportaReglas.UseVisualStyleBackColor = True
        Me.btnImportaReglas.Visible = False
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEliminar.Location = New System.Drawing.Point(975, 116)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(126, 28)
        Me.btnEliminar.TabIndex = 10
        Me.btnEliminar.Text = "Desconfigurar"
        Me.btnEliminar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.UseVisualStyleBackColor = True
        Me.btnEliminar.Visible = False
        '
        'btBajar
        '
        Me.btBajar.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btBajar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBajar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBajar.Image = CType(resources.GetObject("btBajar.Image"), System.Drawing.Image)
        Me.btBajar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btBajar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btBajar.Location = New System.Drawing.Point(104, 62)
        Me.btBajar.Name = "btBajar"
        Me.btBajar.Size = New System.Drawing.Size(25, 25)
        Me.btBajar.TabIndex = 116
        Me.btBajar.Text = "Bajar"
        Me.btBajar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btBajar.UseVisualStyleBackColor = True
        Me.btBajar.Visible = False
        '
        'btSubir
        '
        Me.btSubir.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btSubir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSubir.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSubir.Image = CType(resources.GetObject("btSubir.Image"), System.Drawing.Image)
        Me.btSubir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btSubir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSubir.Location = New System.Drawing.Point(75, 62)
        Me.btSubir.Name = "btSubir"
        Me.btSubir.Size = New System.Drawing.Size(25, 25)
        Me.btSubir.TabIndex = 115
        Me.btSubir.Text = "Subir"
        Me.btSubir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btSubir.UseVisualStyleBackColor = True
        Me.btSubir.Visible = False
        '
        'PanelPercentage
        '
        Me.PanelPercentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelPercentage.Location = New System.Drawing.Point(86, 57)
        Me.PanelPercentage.Name = "Panel13"
        Me.PanelPercentage.Size = New System.Drawing.Size(868, 703)
        Me.PanelPercentage.TabIndex = 33
        '
        'LabelPercentage
        '
        Me.LabelPercentage.AutoSize = True
        Me.LabelPercentage.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelPercentage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPercentage.Location = New System.Drawing.Point(7, 394)
        Me.LabelPercentage.Name = "Label16"
        Me.LabelPercentage.Size = New System.Drawing.Size(454, 14)
        Me.LabelPercentage.TabIndex = 51
        Me.LabelPercentage.Text = "Ingrese el % sobre este tipo de sumatoria:"
        Me.LabelPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPercentage.Visible = False
        '
        'txtPI
        '
        Me.txtPI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPI.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPI.Location = New System.Drawing.Point(7, 411)
        Me.txtPI.Name = "txtPI"
        Me.txtPI.Size = New System.Drawing.Size(60, 20)
        Me.txtPI.TabIndex = 52
        Me.txtPI.Visible = False
        '
        'LabelCategory
        '
        Me.LabelCategory.AutoSize = True
        Me.LabelCategory.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCategory.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCategory.Location = New System.Drawing.Point(8, 334)
        Me.LabelCategory.Name = "Label14"
        Me.LabelCategory.Size = New System.Drawing.Size(35, 14)
        Me.LabelCategory.TabIndex = 56
        Me.LabelCategory.Text = "Monto"
        Me.LabelCategory.Visible = False
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDescription.Location = New System.Drawing.Point(8, 317)
        Me.LabelDescription.Name = "Label15"
        Me.LabelDescription.Size = New System.Drawing.Size(58, 14)
        Me.LabelDescription.TabIndex = 58
        Me.LabelDescription.Text = "Concepto"
        Me.LabelDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelDescription.Visible = False
        '
        'LabelCaption
        '
        Me.LabelCaption.AutoSize = True
        Me.LabelCaption.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCaption.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCaption.Location = New System.Drawing.Point(8, 221)
        Me.LabelCaption.Name = "Label13"
        Me.LabelCaption.Size = New System.Drawing.Size(38, 14)
        Me.LabelCaption.TabIndex = 58
        Me.LabelCaption.Text = "Nombre"
        Me.LabelCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelCaption.Visible = False
        '
        'LabelHint
        '
        Me.LabelHint.AutoSize = True
        Me.LabelHint.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelHint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelHint.Location = New System.Drawing.Point(8, 204)
        Me.LabelHint.Name = "Label12"
        Me.LabelHint.Size = New System.Drawing.Size(18, 14)
        Me.LabelHint.TabIndex = 57
        Me.LabelHint.Text = "Id "
        Me.LabelHint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelHint.Visible = False
        '
        'frmConfXPorcentaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 768)
        Me.Controls.Add(Me.PanelFilters)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(964, 768)
        Me.Name = "frmConfXPorcentaje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Porcentaje Para Calcular"
        Me.PanelFilters.ResumeLayout(False)
        Me.PanelFilters.PerformLayout()
        Me.PanelSummary.ResumeLayout(False)
        Me.PanelRates.ResumeLayout(False)
        CType(Me.PictureLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelInput.ResumeLayout(False)
        Me.PanelBody.ResumeLayout(False)
        Me.PanelLegend.ResumeLayout(False)
        Me.PanelLegend.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        Me.PanelButtons.PerformLayout()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.GridRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
