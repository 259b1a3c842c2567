Partial Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.DocumentLabel = New System.Windows.Forms.Label()
        Me.EmployeeInfoLabel = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ManualButton = New System.Windows.Forms.Button()
        Me.ColorizeFormButton = New System.Windows.Forms.Button()
        Me.ReduceResolutionButton = New System.Windows.Forms.Button()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.BaseSalaryLabel = New System.Windows.Forms.Label()
        Me.BaseSalaryBox = New System.Windows.Forms.TextBox()
        Me.Interval1LimitLabel = New System.Windows.Forms.Label()
        Me.Interval1LimitBox = New System.Windows.Forms.TextBox()
        Me.Interval2LimitLabel = New System.Windows.Forms.Label()
        Me.Interval2LimitBox = New System.Windows.Forms.TextBox()
        Me.Interval3LimitLabel = New System.Windows.Forms.Label()
        Me.Interval3LimitBox = New System.Windows.Forms.TextBox()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.Interval1Label = New System.Windows.Forms.Label()
        Me.Interval1ToLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent1Label = New System.Windows.Forms.Label()
        Me.Interval1Percent1Box = New System.Windows.Forms.TextBox()
        Me.Interval1Percent1SignLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent2Label = New System.Windows.Forms.Label()
        Me.Interval1Percent2Box = New System.Windows.Forms.TextBox()
        Me.Interval1Percent2SignLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent3Label = New System.Windows.Forms.Label()
        Me.Interval1Percent3Box = New System.Windows.Forms.TextBox()
        Me.Interval1Percent3SignLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent4Label = New System.Windows.Forms.Label()
        Me.Interval1Percent4Box = New System.Windows.Forms.TextBox()
        Me.Interval1Percent4SignLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent5Label = New System.Windows.Forms.Label()
        Me.Interval1Percent5Box = New System.Windows.Forms.TextBox()
        Me.Interval1Percent5SignLabel = New System.Windows.Forms.Label()
        Me.Interval2Label = New System.Windows.Forms.Label()
        Me.Interval2FromLabel = New System.Windows.Forms.Label()
        Me.Interval2ToLabel = New System.Windows.Forms.Label()
        Me.Interval2Percent1Label = New System.Windows.Forms.Label()
        Me.Interval2Percent1Box = New System.Windows.Forms.TextBox()
        Me.Interval2Percent1SignLabel = New System.Windows.Forms.Label()
        Me.Interval2Percent2Label = New System.Windows.Forms.Label()
        Me.Interval2Percent2Box = New System.Windows.Forms.TextBox()
        Me.Interval2Percent2SignLabel = New System.Windows.Forms.Label()
        Me.Interval2Percent3Label = New System.Windows.Forms.Label()
        Me.Interval2Percent3Box = New System.Windows.Forms.TextBox()
        Me.Interval2Percent3SignLabel = New System.Windows.Forms.Label()
        Me.Interval2Percent4Label = New System.Windows.Forms.Label()
        Me.Interval2Percent4Box = New System.Windows.Forms.TextBox()
        Me.Interval2Percent4SignLabel = New System.Windows.Forms.Label()
        Me.Interval2Percent5Label = New System.Windows.Forms.Label()
        Me.Interval2Percent5Box = New System.Windows.Forms.TextBox()
        Me.Interval2Percent5SignLabel = New System.Windows.Forms.Label()
        Me.Interval3Label = New System.Windows.Forms.Label()
        Me.Interval3FromLabel = New System.Windows.Forms.Label()
        Me.Interval3ToLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent1Label = New System.Windows.Forms.Label()
        Me.Interval3Percent1Box = New System.Windows.Forms.TextBox()
        Me.Interval3Percent1SignLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent2Label = New System.Windows.Forms.Label()
        Me.Interval3Percent2Box = New System.Windows.Forms.TextBox()
        Me.Interval3Percent2SignLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent3Label = New System.Windows.Forms.Label()
        Me.Interval3Percent3Box = New System.Windows.Forms.TextBox()
        Me.Interval3Percent3SignLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent4Label = New System.Windows.Forms.Label()
        Me.Interval3Percent4Box = New System.Windows.Forms.TextBox()
        Me.Interval3Percent4SignLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent5Label = New System.Windows.Forms.Label()
        Me.Interval3Percent5Box = New System.Windows.Forms.TextBox()
        Me.Interval3Percent5SignLabel = New System.Windows.Forms.Label()
        Me.Interval4Label = New System.Windows.Forms.Label()
        Me.Interval4FromLabel = New System.Windows.Forms.Label()
        Me.Interval4ToLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent1Label = New System.Windows.Forms.Label()
        Me.Interval4Percent1Box = New System.Windows.Forms.TextBox()
        Me.Interval4Percent1SignLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent2Label = New System.Windows.Forms.Label()
        Me.Interval4Percent2Box = New System.Windows.Forms.TextBox()
        Me.Interval4Percent2SignLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent3Label = New System.Windows.Forms.Label()
        Me.Interval4Percent3Box = New System.Windows.Forms.TextBox()
        Me.Interval4Percent3SignLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent4Label = New System.Windows.Forms.Label()
        Me.Interval4Percent4Box = New System.Windows.Forms.TextBox()
        Me.Interval4Percent4SignLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent5Label = New System.Windows.Forms.Label()
        Me.Interval4Percent5Box = New System.Windows.Forms.TextBox()
        Me.Interval4Percent5SignLabel = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.btnAyuda = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.HeaderPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.HeaderPanel.Controls.Add(Me.DocumentLabel)
        Me.HeaderPanel.Controls.Add(Me.EmployeeInfoLabel)
        Me.HeaderPanel.Controls.Add(Me.MainPanel)
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(900, 70)
        Me.HeaderPanel.TabIndex = 0
        '
        'DocumentLabel
        '
        Me.DocumentLabel.AutoSize = True
        Me.DocumentLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocumentLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.DocumentLabel.Location = New System.Drawing.Point(20, 10)
        Me.DocumentLabel.Name = "DocumentLabel"
        Me.DocumentLabel.Size = New System.Drawing.Size(160, 22)
        Me.DocumentLabel.TabIndex = 0
        Me.DocumentLabel.Text = "Bandas Ventas"
        '
        'EmployeeInfoLabel
        '
        Me.EmployeeInfoLabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeInfoLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.EmployeeInfoLabel.Location = New System.Drawing.Point(22, 42)
        Me.EmployeeInfoLabel.Name = "EmployeeInfoLabel"
        Me.EmployeeInfoLabel.Size = New System.Drawing.Size(500, 20)
        Me.EmployeeInfoLabel.TabIndex = 1
        Me.EmployeeInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ManualButton)
        Me.MainPanel.Controls.Add(Me.ColorizeFormButton)
        Me.MainPanel.Controls.Add(Me.ReduceResolutionButton)
        Me.MainPanel.Location = New System.Drawing.Point(630, 18)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(260, 34)
        Me.MainPanel.TabIndex = 2
        '
        'ManualButton
        '
        Me.ManualButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ManualButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ManualButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualButton.Location = New System.Drawing.Point(0, 0)
        Me.ManualButton.Name = "ManualButton"
        Me.ManualButton.Size = New System.Drawing.Size(82, 34)
        Me.ManualButton.TabIndex = 0
        Me.ManualButton.Text = "Manual"
        Me.ManualButton.UseVisualStyleBackColor = False
        '
        'ColorizeFormButton
        '
        Me.ColorizeFormButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ColorizeFormButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorizeFormButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorizeFormButton.Location = New System.Drawing.Point(88, 0)
        Me.ColorizeFormButton.Name = "ColorizeFormButton"
        Me.ColorizeFormButton.Size = New System.Drawing.Size(82, 34)
        Me.ColorizeFormButton.TabIndex = 1
        Me.ColorizeFormButton.Text = "Color"
        Me.ColorizeFormButton.UseVisualStyleBackColor = False
        '
        'ReduceResolutionButton
        '
        Me.ReduceResolutionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ReduceResolutionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReduceResolutionButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReduceResolutionButton.Location = New System.Drawing.Point(176, 0)
        Me.ReduceResolutionButton.Name = "ReduceResolutionButton"
        Me.ReduceResolutionButton.Size = New System.Drawing.Size(82, 34)
        Me.ReduceResolutionButton.TabIndex = 2
        Me.ReduceResolutionButton.Text = "Resolución"
        Me.ReduceResolutionButton.UseVisualStyleBackColor = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.BaseSalaryLabel)
        Me.ContentPanel.Controls.Add(Me.BaseSalaryBox)
        Me.ContentPanel.Controls.Add(Me.Interval1LimitLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1LimitBox)
        Me.ContentPanel.Controls.Add(Me.Interval2LimitLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2LimitBox)
        Me.ContentPanel.Controls.Add(Me.Interval3LimitLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3LimitBox)
        Me.ContentPanel.Controls.Add(Me.FromLabel)
        Me.ContentPanel.Controls.Add(Me.ToLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Label)
        Me.ContentPanel.Controls.Add(Me.Interval1ToLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent1Label)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent1Box)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent1SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent2Label)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent2Box)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent2SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent3Label)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent3Box)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent3SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent4Label)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent4Box)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent4SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent5Label)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent5Box)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent5SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Label)
        Me.ContentPanel.Controls.Add(Me.Interval2FromLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2ToLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent1Label)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent1Box)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent1SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent2Label)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent2Box)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent2SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent3Label)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent3Box)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent3SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent4Label)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent4Box)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent4SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent5Label)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent5Box)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent5SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Label)
        Me.ContentPanel.Controls.Add(Me.Interval3FromLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3ToLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent1Label)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent1Box)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent1SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent2Label)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent2Box)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent2SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent3Label)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent3Box)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent3SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent4Label)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent4Box)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent4SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent5Label)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent5Box)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent5SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Label)
        Me.ContentPanel.Controls.Add(Me.Interval4FromLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4ToLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent1Label)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent1Box)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent1SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent2Label)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent2Box)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent2SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent3Label)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent3Box)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent3SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent4Label)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent4Box)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent4SignLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent5Label)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent5Box)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent5SignLabel)
        Me.ContentPanel.Location = New System.Drawing.Point(10, 80)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(880, 360)
        Me.ContentPanel.TabIndex = 1
        '
        'BaseSalaryLabel
        '
        Me.BaseSalaryLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseSalaryLabel.Location = New System.Drawing.Point(10, 14)
        Me.BaseSalaryLabel.Name = "BaseSalaryLabel"
        Me.BaseSalaryLabel.Size = New System.Drawing.Size(90, 16)
        Me.BaseSalaryLabel.TabIndex = 0
        Me.BaseSalaryLabel.Text = "Sueldo base"
        '
        'BaseSalaryBox
        '
        Me.BaseSalaryBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseSalaryBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BaseSalaryBox.Location = New System.Drawing.Point(105, 12)
        Me.BaseSalaryBox.Name = "BaseSalaryBox"
        Me.BaseSalaryBox.Size = New System.Drawing.Size(80, 20)
        Me.BaseSalaryBox.TabIndex = 1
        Me.BaseSalaryBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1LimitLabel
        '
        Me.Interval1LimitLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1LimitLabel.Location = New System.Drawing.Point(220, 14)
        Me.Interval1LimitLabel.Name = "Interval1LimitLabel"
        Me.Interval1LimitLabel.Size = New System.Drawing.Size(100, 16)
        Me.Interval1LimitLabel.TabIndex = 2
        Me.Interval1LimitLabel.Text = "Límite tramo 1"
        '
        'Interval1LimitBox
        '
        Me.Interval1LimitBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1LimitBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1LimitBox.Location = New System.Drawing.Point(325, 12)
        Me.Interval1LimitBox.Name = "Interval1LimitBox"
        Me.Interval1LimitBox.Size = New System.Drawing.Size(70, 20)
        Me.Interval1LimitBox.TabIndex = 3
        Me.Interval1LimitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2LimitLabel
        '
        Me.Interval2LimitLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2LimitLabel.Location = New System.Drawing.Point(420, 14)
        Me.Interval2LimitLabel.Name = "Interval2LimitLabel"
        Me.Interval2LimitLabel.Size = New System.Drawing.Size(100, 16)
        Me.Interval2LimitLabel.TabIndex = 4
        Me.Interval2LimitLabel.Text = "Límite tramo 2"
        '
        'Interval2LimitBox
        '
        Me.Interval2LimitBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2LimitBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2LimitBox.Location = New System.Drawing.Point(525, 12)
        Me.Interval2LimitBox.Name = "Interval2LimitBox"
        Me.Interval2LimitBox.Size = New System.Drawing.Size(70, 20)
        Me.Interval2LimitBox.TabIndex = 5
        Me.Interval2LimitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3LimitLabel
        '
        Me.Interval3LimitLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3LimitLabel.Location = New System.Drawing.Point(620, 14)
        Me.Interval3LimitLabel.Name = "Interval3LimitLabel"
        Me.Interval3LimitLabel.Size = New System.Drawing.Size(100, 16)
        Me.Interval3LimitLabel.TabIndex = 6
        Me.Interval3LimitLabel.Text = "Límite tramo 3"
        '
        'Interval3LimitBox
        '
        Me.Interval3LimitBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3LimitBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3LimitBox.Location = New System.Drawing.Point(725, 12)
        Me.Interval3LimitBox.Name = "Interval3LimitBox"
        Me.Interval3LimitBox.Size = New System.Drawing.Size(70, 20)
        Me.Interval3LimitBox.TabIndex = 7
        Me.Interval3LimitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FromLabel
        '
        Me.FromLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromLabel.Location = New System.Drawing.Point(90, 52)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(70, 16)
        Me.FromLabel.TabIndex = 8
        Me.FromLabel.Text = "Desde"
        Me.FromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToLabel
        '
        Me.ToLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToLabel.Location = New System.Drawing.Point(165, 52)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(70, 16)
        Me.ToLabel.TabIndex = 9
        Me.ToLabel.Text = "Hasta"
        Me.ToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Interval1Label
        '
        Me.Interval1Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Label.Location = New System.Drawing.Point(10, 100)
        Me.Interval1Label.Name = "Interval1Label"
        Me.Interval1Label.Size = New System.Drawing.Size(75, 16)
        Me.Interval1Label.TabIndex = 10
        Me.Interval1Label.Text = "Tramo 1"
        '
        'Interval1ToLabel
        '
        Me.Interval1ToLabel.BackColor = System.Drawing.Color.White
        Me.Interval1ToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1ToLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1ToLabel.Location = New System.Drawing.Point(165, 98)
        Me.Interval1ToLabel.Name = "Interval1ToLabel"
        Me.Interval1ToLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval1ToLabel.TabIndex = 11
        Me.Interval1ToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval1Percent1Label
        '
        Me.Interval1Percent1Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval1Percent1Label.Location = New System.Drawing.Point(250, 78)
        Me.Interval1Percent1Label.Name = "Interval1Percent1Label"
        Me.Interval1Percent1Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval1Percent1Label.TabIndex = 12
        Me.Interval1Percent1Label.Text = "Porcentaje 1"
        '
        'Interval1Percent1Box
        '
        Me.Interval1Percent1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1Percent1Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1Percent1Box.Location = New System.Drawing.Point(250, 96)
        Me.Interval1Percent1Box.Name = "Interval1Percent1Box"
        Me.Interval1Percent1Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval1Percent1Box.TabIndex = 13
        Me.Interval1Percent1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1Percent1SignLabel
        '
        Me.Interval1Percent1SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Percent1SignLabel.Location = New System.Drawing.Point(323, 98)
        Me.Interval1Percent1SignLabel.Name = "Interval1Percent1SignLabel"
        Me.Interval1Percent1SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval1Percent1SignLabel.TabIndex = 14
        Me.Interval1Percent1SignLabel.Text = "%"
        '
        'Interval1Percent2Label
        '
        Me.Interval1Percent2Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval1Percent2Label.Location = New System.Drawing.Point(375, 78)
        Me.Interval1Percent2Label.Name = "Interval1Percent2Label"
        Me.Interval1Percent2Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval1Percent2Label.TabIndex = 15
        Me.Interval1Percent2Label.Text = "Porcentaje 2"
        '
        'Interval1Percent2Box
        '
        Me.Interval1Percent2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1Percent2Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1Percent2Box.Location = New System.Drawing.Point(375, 96)
        Me.Interval1Percent2Box.Name = "Interval1Percent2Box"
        Me.Interval1Percent2Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval1Percent2Box.TabIndex = 16
        Me.Interval1Percent2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1Percent2SignLabel
        '
        Me.Interval1Percent2SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Percent2SignLabel.Location = New System.Drawing.Point(448, 98)
        Me.Interval1Percent2SignLabel.Name = "Interval1Percent2SignLabel"
        Me.Interval1Percent2SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval1Percent2SignLabel.TabIndex = 17
        Me.Interval1Percent2SignLabel.Text = "%"
        '
        'Interval1Percent3Label
        '
        Me.Interval1Percent3Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval1Percent3Label.Location = New System.Drawing.Point(500, 78)
        Me.Interval1Percent3Label.Name = "Interval1Percent3Label"
        Me.Interval1Percent3Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval1Percent3Label.TabIndex = 18
        Me.Interval1Percent3Label.Text = "Porcentaje 3"
        '
        'Interval1Percent3Box
        '
        Me.Interval1Percent3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1Percent3Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1Percent3Box.Location = New System.Drawing.Point(500, 96)
        Me.Interval1Percent3Box.Name = "Interval1Percent3Box"
        Me.Interval1Percent3Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval1Percent3Box.TabIndex = 19
        Me.Interval1Percent3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1Percent3SignLabel
        '
        Me.Interval1Percent3SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Percent3SignLabel.Location = New System.Drawing.Point(573, 98)
        Me.Interval1Percent3SignLabel.Name = "Interval1Percent3SignLabel"
        Me.Interval1Percent3SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval1Percent3SignLabel.TabIndex = 20
        Me.Interval1Percent3SignLabel.Text = "%"
        '
        'Interval1Percent4Label
        '
        Me.Interval1Percent4Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval1Percent4Label.Location = New System.Drawing.Point(625, 78)
        Me.Interval1Percent4Label.Name = "Interval1Percent4Label"
        Me.Interval1Percent4Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval1Percent4Label.TabIndex = 21
        Me.Interval1Percent4Label.Text = "Porcentaje 4"
        '
        'Interval1Percent4Box
        '
        Me.Interval1Percent4Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1Percent4Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1Percent4Box.Location = New System.Drawing.Point(625, 96)
        Me.Interval1Percent4Box.Name = "Interval1Percent4Box"
        Me.Interval1Percent4Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval1Percent4Box.TabIndex = 22
        Me.Interval1Percent4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1Percent4SignLabel
        '
        Me.Interval1Percent4SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Percent4SignLabel.Location = New System.Drawing.Point(698, 98)
        Me.Interval1Percent4SignLabel.Name = "Interval1Percent4SignLabel"
        Me.Interval1Percent4SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval1Percent4SignLabel.TabIndex = 23
        Me.Interval1Percent4SignLabel.Text = "%"
        '
        'Interval1Percent5Label
        '
        Me.Interval1Percent5Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval1Percent5Label.Location = New System.Drawing.Point(750, 78)
        Me.Interval1Percent5Label.Name = "Interval1Percent5Label"
        Me.Interval1Percent5Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval1Percent5Label.TabIndex = 24
        Me.Interval1Percent5Label.Text = "Porcentaje 5"
        '
        'Interval1Percent5Box
        '
        Me.Interval1Percent5Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval1Percent5Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval1Percent5Box.Location = New System.Drawing.Point(750, 96)
        Me.Interval1Percent5Box.Name = "Interval1Percent5Box"
        Me.Interval1Percent5Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval1Percent5Box.TabIndex = 25
        Me.Interval1Percent5Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval1Percent5SignLabel
        '
        Me.Interval1Percent5SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval1Percent5SignLabel.Location = New System.Drawing.Point(823, 98)
        Me.Interval1Percent5SignLabel.Name = "Interval1Percent5SignLabel"
        Me.Interval1Percent5SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval1Percent5SignLabel.TabIndex = 26
        Me.Interval1Percent5SignLabel.Text = "%"
        '
        'Interval2Label
        '
        Me.Interval2Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Label.Location = New System.Drawing.Point(10, 170)
        Me.Interval2Label.Name = "Interval2Label"
        Me.Interval2Label.Size = New System.Drawing.Size(75, 16)
        Me.Interval2Label.TabIndex = 27
        Me.Interval2Label.Text = "Tramo 2"
        '
        'Interval2FromLabel
        '
        Me.Interval2FromLabel.BackColor = System.Drawing.Color.White
        Me.Interval2FromLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2FromLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2FromLabel.Location = New System.Drawing.Point(90, 168)
        Me.Interval2FromLabel.Name = "Interval2FromLabel"
        Me.Interval2FromLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval2FromLabel.TabIndex = 28
        Me.Interval2FromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval2ToLabel
        '
        Me.Interval2ToLabel.BackColor = System.Drawing.Color.White
        Me.Interval2ToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2ToLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2ToLabel.Location = New System.Drawing.Point(165, 168)
        Me.Interval2ToLabel.Name = "Interval2ToLabel"
        Me.Interval2ToLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval2ToLabel.TabIndex = 29
        Me.Interval2ToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval2Percent1Label
        '
        Me.Interval2Percent1Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval2Percent1Label.Location = New System.Drawing.Point(250, 148)
        Me.Interval2Percent1Label.Name = "Interval2Percent1Label"
        Me.Interval2Percent1Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval2Percent1Label.TabIndex = 30
        Me.Interval2Percent1Label.Text = "Porcentaje 1"
        '
        'Interval2Percent1Box
        '
        Me.Interval2Percent1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2Percent1Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2Percent1Box.Location = New System.Drawing.Point(250, 166)
        Me.Interval2Percent1Box.Name = "Interval2Percent1Box"
        Me.Interval2Percent1Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval2Percent1Box.TabIndex = 31
        Me.Interval2Percent1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2Percent1SignLabel
        '
        Me.Interval2Percent1SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Percent1SignLabel.Location = New System.Drawing.Point(323, 168)
        Me.Interval2Percent1SignLabel.Name = "Interval2Percent1SignLabel"
        Me.Interval2Percent1SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval2Percent1SignLabel.TabIndex = 32
        Me.Interval2Percent1SignLabel.Text = "%"
        '
        'Interval2Percent2Label
        '
        Me.Interval2Percent2Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval2Percent2Label.Location = New System.Drawing.Point(375, 148)
        Me.Interval2Percent2Label.Name = "Interval2Percent2Label"
        Me.Interval2Percent2Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval2Percent2Label.TabIndex = 33
        Me.Interval2Percent2Label.Text = "Porcentaje 2"
        '
        'Interval2Percent2Box
        '
        Me.Interval2Percent2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2Percent2Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2Percent2Box.Location = New System.Drawing.Point(375, 166)
        Me.Interval2Percent2Box.Name = "Interval2Percent2Box"
        Me.Interval2Percent2Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval2Percent2Box.TabIndex = 34
        Me.Interval2Percent2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2Percent2SignLabel
        '
        Me.Interval2Percent2SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Percent2SignLabel.Location = New System.Drawing.Point(448, 168)
        Me.Interval2Percent2SignLabel.Name = "Interval2Percent2SignLabel"
        Me.Interval2Percent2SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval2Percent2SignLabel.TabIndex = 35
        Me.Interval2Percent2SignLabel.Text = "%"
        '
        'Interval2Percent3Label
        '
        Me.Interval2Percent3Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval2Percent3Label.Location = New System.Drawing.Point(500, 148)
        Me.Interval2Percent3Label.Name = "Interval2Percent3Label"
        Me.Interval2Percent3Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval2Percent3Label.TabIndex = 36
        Me.Interval2Percent3Label.Text = "Porcentaje 3"
        '
        'Interval2Percent3Box
        '
        Me.Interval2Percent3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2Percent3Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2Percent3Box.Location = New System.Drawing.Point(500, 166)
        Me.Interval2Percent3Box.Name = "Interval2Percent3Box"
        Me.Interval2Percent3Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval2Percent3Box.TabIndex = 37
        Me.Interval2Percent3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2Percent3SignLabel
        '
        Me.Interval2Percent3SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Percent3SignLabel.Location = New System.Drawing.Point(573, 168)
        Me.Interval2Percent3SignLabel.Name = "Interval2Percent3SignLabel"
        Me.Interval2Percent3SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval2Percent3SignLabel.TabIndex = 38
        Me.Interval2Percent3SignLabel.Text = "%"
        '
        'Interval2Percent4Label
        '
        Me.Interval2Percent4Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval2Percent4Label.Location = New System.Drawing.Point(625, 148)
        Me.Interval2Percent4Label.Name = "Interval2Percent4Label"
        Me.Interval2Percent4Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval2Percent4Label.TabIndex = 39
        Me.Interval2Percent4Label.Text = "Porcentaje 4"
        '
        'Interval2Percent4Box
        '
        Me.Interval2Percent4Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2Percent4Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2Percent4Box.Location = New System.Drawing.Point(625, 166)
        Me.Interval2Percent4Box.Name = "Interval2Percent4Box"
        Me.Interval2Percent4Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval2Percent4Box.TabIndex = 40
        Me.Interval2Percent4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2Percent4SignLabel
        '
        Me.Interval2Percent4SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Percent4SignLabel.Location = New System.Drawing.Point(698, 168)
        Me.Interval2Percent4SignLabel.Name = "Interval2Percent4SignLabel"
        Me.Interval2Percent4SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval2Percent4SignLabel.TabIndex = 41
        Me.Interval2Percent4SignLabel.Text = "%"
        '
        'Interval2Percent5Label
        '
        Me.Interval2Percent5Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval2Percent5Label.Location = New System.Drawing.Point(750, 148)
        Me.Interval2Percent5Label.Name = "Interval2Percent5Label"
        Me.Interval2Percent5Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval2Percent5Label.TabIndex = 42
        Me.Interval2Percent5Label.Text = "Porcentaje 5"
        '
        'Interval2Percent5Box
        '
        Me.Interval2Percent5Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval2Percent5Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval2Percent5Box.Location = New System.Drawing.Point(750, 166)
        Me.Interval2Percent5Box.Name = "Interval2Percent5Box"
        Me.Interval2Percent5Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval2Percent5Box.TabIndex = 43
        Me.Interval2Percent5Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval2Percent5SignLabel
        '
        Me.Interval2Percent5SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval2Percent5SignLabel.Location = New System.Drawing.Point(823, 168)
        Me.Interval2Percent5SignLabel.Name = "Interval2Percent5SignLabel"
        Me.Interval2Percent5SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval2Percent5SignLabel.TabIndex = 44
        Me.Interval2Percent5SignLabel.Text = "%"
        '
        'Interval3Label
        '
        Me.Interval3Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Label.Location = New System.Drawing.Point(10, 240)
        Me.Interval3Label.Name = "Interval3Label"
        Me.Interval3Label.Size = New System.Drawing.Size(75, 16)
        Me.Interval3Label.TabIndex = 45
        Me.Interval3Label.Text = "Tramo 3"
        '
        'Interval3FromLabel
        '
        Me.Interval3FromLabel.BackColor = System.Drawing.Color.White
        Me.Interval3FromLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3FromLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3FromLabel.Location = New System.Drawing.Point(90, 238)
        Me.Interval3FromLabel.Name = "Interval3FromLabel"
        Me.Interval3FromLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval3FromLabel.TabIndex = 46
        Me.Interval3FromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval3ToLabel
        '
        Me.Interval3ToLabel.BackColor = System.Drawing.Color.White
        Me.Interval3ToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3ToLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3ToLabel.Location = New System.Drawing.Point(165, 238)
        Me.Interval3ToLabel.Name = "Interval3ToLabel"
        Me.Interval3ToLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval3ToLabel.TabIndex = 47
        Me.Interval3ToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval3Percent1Label
        '
        Me.Interval3Percent1Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval3Percent1Label.Location = New System.Drawing.Point(250, 218)
        Me.Interval3Percent1Label.Name = "Interval3Percent1Label"
        Me.Interval3Percent1Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval3Percent1Label.TabIndex = 48
        Me.Interval3Percent1Label.Text = "Porcentaje 1"
        '
        'Interval3Percent1Box
        '
        Me.Interval3Percent1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3Percent1Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3Percent1Box.Location = New System.Drawing.Point(250, 236)
        Me.Interval3Percent1Box.Name = "Interval3Percent1Box"
        Me.Interval3Percent1Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval3Percent1Box.TabIndex = 49
        Me.Interval3Percent1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3Percent1SignLabel
        '
        Me.Interval3Percent1SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Percent1SignLabel.Location = New System.Drawing.Point(323, 238)
        Me.Interval3Percent1SignLabel.Name = "Interval3Percent1SignLabel"
        Me.Interval3Percent1SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval3Percent1SignLabel.TabIndex = 50
        Me.Interval3Percent1SignLabel.Text = "%"
        '
        'Interval3Percent2Label
        '
        Me.Interval3Percent2Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval3Percent2Label.Location = New System.Drawing.Point(375, 218)
        Me.Interval3Percent2Label.Name = "Interval3Percent2Label"
        Me.Interval3Percent2Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval3Percent2Label.TabIndex = 51
        Me.Interval3Percent2Label.Text = "Porcentaje 2"
        '
        'Interval3Percent2Box
        '
        Me.Interval3Percent2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3Percent2Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3Percent2Box.Location = New System.Drawing.Point(375, 236)
        Me.Interval3Percent2Box.Name = "Interval3Percent2Box"
        Me.Interval3Percent2Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval3Percent2Box.TabIndex = 52
        Me.Interval3Percent2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3Percent2SignLabel
        '
        Me.Interval3Percent2SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Percent2SignLabel.Location = New System.Drawing.Point(448, 238)
        Me.Interval3Percent2SignLabel.Name = "Interval3Percent2SignLabel"
        Me.Interval3Percent2SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval3Percent2SignLabel.TabIndex = 53
        Me.Interval3Percent2SignLabel.Text = "%"
        '
        'Interval3Percent3Label
        '
        Me.Interval3Percent3Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval3Percent3Label.Location = New System.Drawing.Point(500, 218)
        Me.Interval3Percent3Label.Name = "Interval3Percent3Label"
        Me.Interval3Percent3Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval3Percent3Label.TabIndex = 54
        Me.Interval3Percent3Label.Text = "Porcentaje 3"
        '
        'Interval3Percent3Box
        '
        Me.Interval3Percent3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3Percent3Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3Percent3Box.Location = New System.Drawing.Point(500, 236)
        Me.Interval3Percent3Box.Name = "Interval3Percent3Box"
        Me.Interval3Percent3Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval3Percent3Box.TabIndex = 55
        Me.Interval3Percent3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3Percent3SignLabel
        '
        Me.Interval3Percent3SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Percent3SignLabel.Location = New System.Drawing.Point(573, 238)
        Me.Interval3Percent3SignLabel.Name = "Interval3Percent3SignLabel"
        Me.Interval3Percent3SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval3Percent3SignLabel.TabIndex = 56
        Me.Interval3Percent3SignLabel.Text = "%"
        '
        'Interval3Percent4Label
        '
        Me.Interval3Percent4Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval3Percent4Label.Location = New System.Drawing.Point(625, 218)
        Me.Interval3Percent4Label.Name = "Interval3Percent4Label"
        Me.Interval3Percent4Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval3Percent4Label.TabIndex = 57
        Me.Interval3Percent4Label.Text = "Porcentaje 4"
        '
        'Interval3Percent4Box
        '
        Me.Interval3Percent4Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3Percent4Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3Percent4Box.Location = New System.Drawing.Point(625, 236)
        Me.Interval3Percent4Box.Name = "Interval3Percent4Box"
        Me.Interval3Percent4Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval3Percent4Box.TabIndex = 58
        Me.Interval3Percent4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3Percent4SignLabel
        '
        Me.Interval3Percent4SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Percent4SignLabel.Location = New System.Drawing.Point(698, 238)
        Me.Interval3Percent4SignLabel.Name = "Interval3Percent4SignLabel"
        Me.Interval3Percent4SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval3Percent4SignLabel.TabIndex = 59
        Me.Interval3Percent4SignLabel.Text = "%"
        '
        'Interval3Percent5Label
        '
        Me.Interval3Percent5Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval3Percent5Label.Location = New System.Drawing.Point(750, 218)
        Me.Interval3Percent5Label.Name = "Interval3Percent5Label"
        Me.Interval3Percent5Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval3Percent5Label.TabIndex = 60
        Me.Interval3Percent5Label.Text = "Porcentaje 5"
        '
        'Interval3Percent5Box
        '
        Me.Interval3Percent5Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval3Percent5Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval3Percent5Box.Location = New System.Drawing.Point(750, 236)
        Me.Interval3Percent5Box.Name = "Interval3Percent5Box"
        Me.Interval3Percent5Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval3Percent5Box.TabIndex = 61
        Me.Interval3Percent5Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval3Percent5SignLabel
        '
        Me.Interval3Percent5SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval3Percent5SignLabel.Location = New System.Drawing.Point(823, 238)
        Me.Interval3Percent5SignLabel.Name = "Interval3Percent5SignLabel"
        Me.Interval3Percent5SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval3Percent5SignLabel.TabIndex = 62
        Me.Interval3Percent5SignLabel.Text = "%"
        '
        'Interval4Label
        '
        Me.Interval4Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Label.Location = New System.Drawing.Point(10, 310)
        Me.Interval4Label.Name = "Interval4Label"
        Me.Interval4Label.Size = New System.Drawing.Size(75, 16)
        Me.Interval4Label.TabIndex = 63
        Me.Interval4Label.Text = "Tramo 4"
        '
        'Interval4FromLabel
        '
        Me.Interval4FromLabel.BackColor = System.Drawing.Color.White
        Me.Interval4FromLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4FromLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4FromLabel.Location = New System.Drawing.Point(90, 308)
        Me.Interval4FromLabel.Name = "Interval4FromLabel"
        Me.Interval4FromLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval4FromLabel.TabIndex = 64
        Me.Interval4FromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval4ToLabel
        '
        Me.Interval4ToLabel.BackColor = System.Drawing.Color.White
        Me.Interval4ToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4ToLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4ToLabel.Location = New System.Drawing.Point(165, 308)
        Me.Interval4ToLabel.Name = "Interval4ToLabel"
        Me.Interval4ToLabel.Size = New System.Drawing.Size(70, 20)
        Me.Interval4ToLabel.TabIndex = 65
        Me.Interval4ToLabel.Text = "Sin límite"
        Me.Interval4ToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Interval4Percent1Label
        '
        Me.Interval4Percent1Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval4Percent1Label.Location = New System.Drawing.Point(250, 288)
        Me.Interval4Percent1Label.Name = "Interval4Percent1Label"
        Me.Interval4Percent1Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval4Percent1Label.TabIndex = 66
        Me.Interval4Percent1Label.Text = "Porcentaje 1"
        '
        'Interval4Percent1Box
        '
        Me.Interval4Percent1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4Percent1Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4Percent1Box.Location = New System.Drawing.Point(250, 306)
        Me.Interval4Percent1Box.Name = "Interval4Percent1Box"
        Me.Interval4Percent1Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval4Percent1Box.TabIndex = 67
        Me.Interval4Percent1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval4Percent1SignLabel
        '
        Me.Interval4Percent1SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Percent1SignLabel.Location = New System.Drawing.Point(323, 308)
        Me.Interval4Percent1SignLabel.Name = "Interval4Percent1SignLabel"
        Me.Interval4Percent1SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval4Percent1SignLabel.TabIndex = 68
        Me.Interval4Percent1SignLabel.Text = "%"
        '
        'Interval4Percent2Label
        '
        Me.Interval4Percent2Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval4Percent2Label.Location = New System.Drawing.Point(375, 288)
        Me.Interval4Percent2Label.Name = "Interval4Percent2Label"
        Me.Interval4Percent2Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval4Percent2Label.TabIndex = 69
        Me.Interval4Percent2Label.Text = "Porcentaje 2"
        '
        'Interval4Percent2Box
        '
        Me.Interval4Percent2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4Percent2Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4Percent2Box.Location = New System.Drawing.Point(375, 306)
        Me.Interval4Percent2Box.Name = "Interval4Percent2Box"
        Me.Interval4Percent2Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval4Percent2Box.TabIndex = 70
        Me.Interval4Percent2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval4Percent2SignLabel
        '
        Me.Interval4Percent2SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Percent2SignLabel.Location = New System.Drawing.Point(448, 308)
        Me.Interval4Percent2SignLabel.Name = "Interval4Percent2SignLabel"
        Me.Interval4Percent2SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval4Percent2SignLabel.TabIndex = 71
        Me.Interval4Percent2SignLabel.Text = "%"
        '
        'Interval4Percent3Label
        '
        Me.Interval4Percent3Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval4Percent3Label.Location = New System.Drawing.Point(500, 288)
        Me.Interval4Percent3Label.Name = "Interval4Percent3Label"
        Me.Interval4Percent3Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval4Percent3Label.TabIndex = 72
        Me.Interval4Percent3Label.Text = "Porcentaje 3"
        '
        'Interval4Percent3Box
        '
        Me.Interval4Percent3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4Percent3Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4Percent3Box.Location = New System.Drawing.Point(500, 306)
        Me.Interval4Percent3Box.Name = "Interval4Percent3Box"
        Me.Interval4Percent3Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval4Percent3Box.TabIndex = 73
        Me.Interval4Percent3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval4Percent3SignLabel
        '
        Me.Interval4Percent3SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Percent3SignLabel.Location = New System.Drawing.Point(573, 308)
        Me.Interval4Percent3SignLabel.Name = "Interval4Percent3SignLabel"
        Me.Interval4Percent3SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval4Percent3SignLabel.TabIndex = 74
        Me.Interval4Percent3SignLabel.Text = "%"
        '
        'Interval4Percent4Label
        '
        Me.Interval4Percent4Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval4Percent4Label.Location = New System.Drawing.Point(625, 288)
        Me.Interval4Percent4Label.Name = "Interval4Percent4Label"
        Me.Interval4Percent4Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval4Percent4Label.TabIndex = 75
        Me.Interval4Percent4Label.Text = "Porcentaje 4"
        '
        'Interval4Percent4Box
        '
        Me.Interval4Percent4Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4Percent4Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4Percent4Box.Location = New System.Drawing.Point(625, 306)
        Me.Interval4Percent4Box.Name = "Interval4Percent4Box"
        Me.Interval4Percent4Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval4Percent4Box.TabIndex = 76
        Me.Interval4Percent4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval4Percent4SignLabel
        '
        Me.Interval4Percent4SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Percent4SignLabel.Location = New System.Drawing.Point(698, 308)
        Me.Interval4Percent4SignLabel.Name = "Interval4Percent4SignLabel"
        Me.Interval4Percent4SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval4Percent4SignLabel.TabIndex = 77
        Me.Interval4Percent4SignLabel.Text = "%"
        '
        'Interval4Percent5Label
        '
        Me.Interval4Percent5Label.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Interval4Percent5Label.Location = New System.Drawing.Point(750, 288)
        Me.Interval4Percent5Label.Name = "Interval4Percent5Label"
        Me.Interval4Percent5Label.Size = New System.Drawing.Size(110, 16)
        Me.Interval4Percent5Label.TabIndex = 78
        Me.Interval4Percent5Label.Text = "Porcentaje 5"
        '
        'Interval4Percent5Box
        '
        Me.Interval4Percent5Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Interval4Percent5Box.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Interval4Percent5Box.Location = New System.Drawing.Point(750, 306)
        Me.Interval4Percent5Box.Name = "Interval4Percent5Box"
        Me.Interval4Percent5Box.Size = New System.Drawing.Size(70, 20)
        Me.Interval4Percent5Box.TabIndex = 79
        Me.Interval4Percent5Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Interval4Percent5SignLabel
        '
        Me.Interval4Percent5SignLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Interval4Percent5SignLabel.Location = New System.Drawing.Point(823, 308)
        Me.Interval4Percent5SignLabel.Name = "Interval4Percent5SignLabel"
        Me.Interval4Percent5SignLabel.Size = New System.Drawing.Size(20, 16)
        Me.Interval4Percent5SignLabel.TabIndex = 80
        Me.Interval4Percent5SignLabel.Text = "%"
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.FooterPanel.Controls.Add(Me.btnAyuda)
        Me.FooterPanel.Controls.Add(Me.btnGuardar)
        Me.FooterPanel.Controls.Add(Me.btnSalir)
        Me.FooterPanel.Location = New System.Drawing.Point(10, 450)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(880, 50)
        Me.FooterPanel.TabIndex = 2
        '
        'btnAyuda
        '
        Me.btnAyuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAyuda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAyuda.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnAyuda.Location = New System.Drawing.Point(10, 8)
        Me.btnAyuda.Name = "btnAyuda"
        Me.btnAyuda.Size = New System.Drawing.Size(110, 34)
        Me.btnAyuda.TabIndex = 0
        Me.btnAyuda.Text = "Ayuda"
        Me.btnAyuda.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnGuardar.Location = New System.Drawing.Point(640, 8)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(110, 34)
        Me.btnGuardar.TabIndex = 1
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.btnSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalir.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.Location = New System.Drawing.Point(760, 8)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(110, 34)
        Me.btnSalir.TabIndex = 2
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'frmConfXIntervalos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 510)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.FooterPanel)
        Me.Name = "frmConfXIntervalos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intervalos de Ventas"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents EmployeeInfoLabel As System.Windows.Forms.Label
    Friend WithEvents OptionButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DocumentLabel As System.Windows.Forms.Label
    Friend WithEvents RowPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents Interval1ToLabel As System.Windows.Forms.Label
    Friend WithEvents Interval3LimitLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1LimitBox As System.Windows.Forms.TextBox
    Friend WithEvents BaseSalaryLabel As System.Windows.Forms.Label
    Friend WithEvents BaseSalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents Interval1LimitLabel As System.Windows.Forms.Label
    Friend WithEvents MaxPanel As System.Windows.Forms.Panel
    Friend WithEvents Interval1Label As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent5Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval4Percent5Label As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent4Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval4Percent4Label As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent3Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval4Percent3Label As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent2Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval4Percent2Label As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent1Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval4Percent1Label As System.Windows.Forms.Label
    Friend WithEvents Interval4FromLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent5SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent2SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent4SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent3SignLabel As System.Windows.Forms.Label
    Friend WithEvents Interval2LimitLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent1SignLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents Interval3Percent5Box As System.Windows.Forms.TextBox
    Friend WithEvents Interval3Percent5Label As System.Windows.Forms.Label
    Friend WithEvents Interval3Percent4Box As System.Windows.Forms.TextBox
    Friend WithEvents IntervalTextBox As System.Windows.Forms.TextBox
End Class
