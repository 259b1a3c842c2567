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
        Me.OpenProcessButton = New System.Windows.Forms.Button()
        Me.ColorizeFormButton = New System.Windows.Forms.Button()
        Me.ReduceResolutionButton = New System.Windows.Forms.Button()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.MinLabel = New System.Windows.Forms.Label()
        Me.BaseSalaryBox = New System.Windows.Forms.TextBox()
        Me.MaxLabel = New System.Windows.Forms.Label()
        Me.Interval1LimitBox = New System.Windows.Forms.TextBox()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.Interval2LimitBox = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.Interval3LimitBox = New System.Windows.Forms.TextBox()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.LabelTarget = New System.Windows.Forms.Label()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.FifthValueLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent1Box = New System.Windows.Forms.TextBox()
        Me.CaptionLabel5 = New System.Windows.Forms.Label()
        Me.FourthValueLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent2Box = New System.Windows.Forms.TextBox()
        Me.CaptionLabel4 = New System.Windows.Forms.Label()
        Me.ThirdValueLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent3Box = New System.Windows.Forms.TextBox()
        Me.CaptionLabel3 = New System.Windows.Forms.Label()
        Me.SecondValueLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent4Box = New System.Windows.Forms.TextBox()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.FirstValueLabel = New System.Windows.Forms.Label()
        Me.Interval1Percent5Box = New System.Windows.Forms.TextBox()
        Me.CaptionLabel1 = New System.Windows.Forms.Label()
        Me.LabelPriority = New System.Windows.Forms.Label()
        Me.CaptionLabel8 = New System.Windows.Forms.Label()
        Me.LabelSource = New System.Windows.Forms.Label()
        Me.LabelBatch = New System.Windows.Forms.Label()
        Me.Interval2Percent1Box = New System.Windows.Forms.TextBox()
        Me.LabelModified = New System.Windows.Forms.Label()
        Me.LabelRetry = New System.Windows.Forms.Label()
        Me.Interval2Percent2Box = New System.Windows.Forms.TextBox()
        Me.LabelCreated = New System.Windows.Forms.Label()
        Me.LabelTimeout = New System.Windows.Forms.Label()
        Me.Interval2Percent3Box = New System.Windows.Forms.TextBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelDelay = New System.Windows.Forms.Label()
        Me.Interval2Percent4Box = New System.Windows.Forms.TextBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.LabelLimit = New System.Windows.Forms.Label()
        Me.Interval2Percent5Box = New System.Windows.Forms.TextBox()
        Me.LabelOwner = New System.Windows.Forms.Label()
        Me.CaptionLabel7 = New System.Windows.Forms.Label()
        Me.CaptionLabel6 = New System.Windows.Forms.Label()
        Me.LabelNotes = New System.Windows.Forms.Label()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.Interval3Percent1Box = New System.Windows.Forms.TextBox()
        Me.LabelRange = New System.Windows.Forms.Label()
        Me.LabelStep = New System.Windows.Forms.Label()
        Me.Interval3Percent2Box = New System.Windows.Forms.TextBox()
        Me.LabelMaximum = New System.Windows.Forms.Label()
        Me.LabelEnd = New System.Windows.Forms.Label()
        Me.Interval3Percent3Box = New System.Windows.Forms.TextBox()
        Me.LabelMinimum = New System.Windows.Forms.Label()
        Me.LabelStart = New System.Windows.Forms.Label()
        Me.Interval3Percent4Box = New System.Windows.Forms.TextBox()
        Me.LabelAverage = New System.Windows.Forms.Label()
        Me.ExtraLabel = New System.Windows.Forms.Label()
        Me.Interval3Percent5Box = New System.Windows.Forms.TextBox()
        Me.LabelCount = New System.Windows.Forms.Label()
        Me.CaptionLabel9 = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel10 = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent1Box = New System.Windows.Forms.TextBox()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent2Box = New System.Windows.Forms.TextBox()
        Me.SubtotalLabel = New System.Windows.Forms.Label()
        Me.PrefixLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent3Box = New System.Windows.Forms.TextBox()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.SuffixLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent4Box = New System.Windows.Forms.TextBox()
        Me.CommissionLabel = New System.Windows.Forms.Label()
        Me.RateCaptionLabel = New System.Windows.Forms.Label()
        Me.Interval4Percent5Box = New System.Windows.Forms.TextBox()
        Me.TotalLabel = New System.Windows.Forms.Label()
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
        Me.MainPanel.Controls.Add(Me.OpenProcessButton)
        Me.MainPanel.Controls.Add(Me.ColorizeFormButton)
        Me.MainPanel.Controls.Add(Me.ReduceResolutionButton)
        Me.MainPanel.Location = New System.Drawing.Point(630, 18)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(260, 34)
        Me.MainPanel.TabIndex = 2
        '
        'OpenProcessButton
        '
        Me.OpenProcessButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OpenProcessButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenProcessButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenProcessButton.Location = New System.Drawing.Point(0, 0)
        Me.OpenProcessButton.Name = "OpenProcessButton"
        Me.OpenProcessButton.Size = New System.Drawing.Size(82, 34)
        Me.OpenProcessButton.TabIndex = 0
        Me.OpenProcessButton.Text = "Manual"
        Me.OpenProcessButton.UseVisualStyleBackColor = False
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
        Me.ContentPanel.Controls.Add(Me.MinLabel)
        Me.ContentPanel.Controls.Add(Me.BaseSalaryBox)
        Me.ContentPanel.Controls.Add(Me.MaxLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1LimitBox)
        Me.ContentPanel.Controls.Add(Me.LimitLabel)
        Me.ContentPanel.Controls.Add(Me.Interval2LimitBox)
        Me.ContentPanel.Controls.Add(Me.DescriptionLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3LimitBox)
        Me.ContentPanel.Controls.Add(Me.LabelTotal)
        Me.ContentPanel.Controls.Add(Me.LabelTarget)
        Me.ContentPanel.Controls.Add(Me.RateLabel)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel)
        Me.ContentPanel.Controls.Add(Me.FifthValueLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent1Box)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel5)
        Me.ContentPanel.Controls.Add(Me.FourthValueLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent2Box)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel4)
        Me.ContentPanel.Controls.Add(Me.ThirdValueLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent3Box)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel3)
        Me.ContentPanel.Controls.Add(Me.SecondValueLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent4Box)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel2)
        Me.ContentPanel.Controls.Add(Me.FirstValueLabel)
        Me.ContentPanel.Controls.Add(Me.Interval1Percent5Box)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel1)
        Me.ContentPanel.Controls.Add(Me.LabelPriority)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel8)
        Me.ContentPanel.Controls.Add(Me.LabelSource)
        Me.ContentPanel.Controls.Add(Me.LabelBatch)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent1Box)
        Me.ContentPanel.Controls.Add(Me.LabelModified)
        Me.ContentPanel.Controls.Add(Me.LabelRetry)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent2Box)
        Me.ContentPanel.Controls.Add(Me.LabelCreated)
        Me.ContentPanel.Controls.Add(Me.LabelTimeout)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent3Box)
        Me.ContentPanel.Controls.Add(Me.LabelVersion)
        Me.ContentPanel.Controls.Add(Me.LabelDelay)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent4Box)
        Me.ContentPanel.Controls.Add(Me.LabelStatus)
        Me.ContentPanel.Controls.Add(Me.LabelLimit)
        Me.ContentPanel.Controls.Add(Me.Interval2Percent5Box)
        Me.ContentPanel.Controls.Add(Me.LabelOwner)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel7)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel6)
        Me.ContentPanel.Controls.Add(Me.LabelNotes)
        Me.ContentPanel.Controls.Add(Me.LabelUnit)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent1Box)
        Me.ContentPanel.Controls.Add(Me.LabelRange)
        Me.ContentPanel.Controls.Add(Me.LabelStep)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent2Box)
        Me.ContentPanel.Controls.Add(Me.LabelMaximum)
        Me.ContentPanel.Controls.Add(Me.LabelEnd)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent3Box)
        Me.ContentPanel.Controls.Add(Me.LabelMinimum)
        Me.ContentPanel.Controls.Add(Me.LabelStart)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent4Box)
        Me.ContentPanel.Controls.Add(Me.LabelAverage)
        Me.ContentPanel.Controls.Add(Me.ExtraLabel)
        Me.ContentPanel.Controls.Add(Me.Interval3Percent5Box)
        Me.ContentPanel.Controls.Add(Me.LabelCount)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel9)
        Me.ContentPanel.Controls.Add(Me.AmountLabel)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel10)
        Me.ContentPanel.Controls.Add(Me.StatusLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent1Box)
        Me.ContentPanel.Controls.Add(Me.UnitLabel)
        Me.ContentPanel.Controls.Add(Me.NoteLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent2Box)
        Me.ContentPanel.Controls.Add(Me.SubtotalLabel)
        Me.ContentPanel.Controls.Add(Me.PrefixLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent3Box)
        Me.ContentPanel.Controls.Add(Me.RangeLabel)
        Me.ContentPanel.Controls.Add(Me.SuffixLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent4Box)
        Me.ContentPanel.Controls.Add(Me.CommissionLabel)
        Me.ContentPanel.Controls.Add(Me.RateCaptionLabel)
        Me.ContentPanel.Controls.Add(Me.Interval4Percent5Box)
        Me.ContentPanel.Controls.Add(Me.TotalLabel)
        Me.ContentPanel.Location = New System.Drawing.Point(10, 80)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(880, 360)
        Me.ContentPanel.TabIndex = 1
        '
        'MinLabel
        '
        Me.MinLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinLabel.Location = New System.Drawing.Point(10, 14)
        Me.MinLabel.Name = "MinLabel"
        Me.MinLabel.Size = New System.Drawing.Size(90, 16)
        Me.MinLabel.TabIndex = 0
        Me.MinLabel.Text = "Sueldo base"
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
        'MaxLabel
        '
        Me.MaxLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxLabel.Location = New System.Drawing.Point(220, 14)
        Me.MaxLabel.Name = "MaxLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(100, 16)
        Me.MaxLabel.TabIndex = 2
        Me.MaxLabel.Text = "Límite tramo 1"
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
        'LimitLabel
        '
        Me.LimitLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimitLabel.Location = New System.Drawing.Point(420, 14)
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitLabel.Size = New System.Drawing.Size(100, 16)
        Me.LimitLabel.TabIndex = 4
        Me.LimitLabel.Text = "Límite tramo 2"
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
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(620, 14)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(100, 16)
        Me.DescriptionLabel.TabIndex = 6
        Me.DescriptionLabel.Text = "Límite tramo 3"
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
        'LabelTotal
        '
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.Location = New System.Drawing.Point(90, 52)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(70, 16)
        Me.LabelTotal.TabIndex = 8
        Me.LabelTotal.Text = "Desde"
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTarget
        '
        Me.LabelTarget.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTarget.Location = New System.Drawing.Point(165, 52)
        Me.LabelTarget.Name = "LabelTarget"
        Me.LabelTarget.Size = New System.Drawing.Size(70, 16)
        Me.LabelTarget.TabIndex = 9
        Me.LabelTarget.Text = "Hasta"
        Me.LabelTarget.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RateLabel
        '
        Me.RateLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateLabel.Location = New System.Drawing.Point(10, 100)
        Me.RateLabel.Name = "RateLabel"
        Me.RateLabel.Size = New System.Drawing.Size(75, 16)
        Me.RateLabel.TabIndex = 10
        Me.RateLabel.Text = "Tramo 1"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.BackColor = System.Drawing.Color.White
        Me.CaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CaptionLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CaptionLabel.Location = New System.Drawing.Point(165, 98)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(70, 20)
        Me.CaptionLabel.TabIndex = 11
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FifthValueLabel
        '
        Me.FifthValueLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FifthValueLabel.Location = New System.Drawing.Point(250, 78)
        Me.FifthValueLabel.Name = "FifthValueLabel"
        Me.FifthValueLabel.Size = New System.Drawing.Size(110, 16)
        Me.FifthValueLabel.TabIndex = 12
        Me.FifthValueLabel.Text = "Porcentaje 1"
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
        'CaptionLabel5
        '
        Me.CaptionLabel5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel5.Location = New System.Drawing.Point(323, 98)
        Me.CaptionLabel5.Name = "CaptionLabel5"
        Me.CaptionLabel5.Size = New System.Drawing.Size(20, 16)
        Me.CaptionLabel5.TabIndex = 14
        Me.CaptionLabel5.Text = "%"
        '
        'FourthValueLabel
        '
        Me.FourthValueLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FourthValueLabel.Location = New System.Drawing.Point(375, 78)
        Me.FourthValueLabel.Name = "FourthValueLabel"
        Me.FourthValueLabel.Size = New System.Drawing.Size(110, 16)
        Me.FourthValueLabel.TabIndex = 15
        Me.FourthValueLabel.Text = "Porcentaje 2"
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
        'CaptionLabel4
        '
        Me.CaptionLabel4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel4.Location = New System.Drawing.Point(448, 98)
        Me.CaptionLabel4.Name = "CaptionLabel4"
        Me.CaptionLabel4.Size = New System.Drawing.Size(20, 16)
        Me.CaptionLabel4.TabIndex = 17
        Me.CaptionLabel4.Text = "%"
        '
        'ThirdValueLabel
        '
        Me.ThirdValueLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ThirdValueLabel.Location = New System.Drawing.Point(500, 78)
        Me.ThirdValueLabel.Name = "ThirdValueLabel"
        Me.ThirdValueLabel.Size = New System.Drawing.Size(110, 16)
        Me.ThirdValueLabel.TabIndex = 18
        Me.ThirdValueLabel.Text = "Porcentaje 3"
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
        'CaptionLabel3
        '
        Me.CaptionLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel3.Location = New System.Drawing.Point(573, 98)
        Me.CaptionLabel3.Name = "CaptionLabel3"
        Me.CaptionLabel3.Size = New System.Drawing.Size(20, 16)
        Me.CaptionLabel3.TabIndex = 20
        Me.CaptionLabel3.Text = "%"
        '
        'SecondValueLabel
        '
        Me.SecondValueLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SecondValueLabel.Location = New System.Drawing.Point(625, 78)
        Me.SecondValueLabel.Name = "SecondValueLabel"
        Me.SecondValueLabel.Size = New System.Drawing.Size(110, 16)
        Me.SecondValueLabel.TabIndex = 21
        Me.SecondValueLabel.Text = "Porcentaje 4"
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
        'CaptionLabel2
        '
        Me.CaptionLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel2.Location = New System.Drawing.Point(698, 98)
        Me.CaptionLabel2.Name = "CaptionLabel2"
        Me.CaptionLabel2.Size = New System.Drawing.Size(20, 16)
        Me.CaptionLabel2.TabIndex = 23
        Me.CaptionLabel2.Text = "%"
        '
        'FirstValueLabel
        '
        Me.FirstValueLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FirstValueLabel.Location = New System.Drawing.Point(750, 78)
        Me.FirstValueLabel.Name = "FirstValueLabel"
        Me.FirstValueLabel.Size = New System.Drawing.Size(110, 16)
        Me.FirstValueLabel.TabIndex = 24
        Me.FirstValueLabel.Text = "Porcentaje 5"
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
        'CaptionLabel1
        '
        Me.CaptionLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel1.Location = New System.Drawing.Point(823, 98)
        Me.CaptionLabel1.Name = "CaptionLabel1"
        Me.CaptionLabel1.Size = New System.Drawing.Size(20, 16)
        Me.CaptionLabel1.TabIndex = 26
        Me.CaptionLabel1.Text = "%"
        '
        'LabelPriority
        '
        Me.LabelPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority.Location = New System.Drawing.Point(10, 170)
        Me.LabelPriority.Name = "LabelPriority"
        Me.LabelPriority.Size = New System.Drawing.Size(75, 16)
        Me.LabelPriority.TabIndex = 27
        Me.LabelPriority.Text = "Tramo 2"
        '
        'CaptionLabel8
        '
        Me.CaptionLabel8.BackColor = System.Drawing.Color.White
        Me.CaptionLabel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CaptionLabel8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CaptionLabel8.Location = New System.Drawing.Point(90, 168)
        Me.CaptionLabel8.Name = "CaptionLabel8"
        Me.CaptionLabel8.Size = New System.Drawing.Size(70, 20)
        Me.CaptionLabel8.TabIndex = 28
        Me.CaptionLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSource
        '
        Me.LabelSource.BackColor = System.Drawing.Color.White
        Me.LabelSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSource.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelSource.Location = New System.Drawing.Point(165, 168)
        Me.LabelSource.Name = "LabelSource"
        Me.LabelSource.Size = New System.Drawing.Size(70, 20)
        Me.LabelSource.TabIndex = 29
        Me.LabelSource.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBatch
        '
        Me.LabelBatch.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelBatch.Location = New System.Drawing.Point(250, 148)
        Me.LabelBatch.Name = "LabelBatch"
        Me.LabelBatch.Size = New System.Drawing.Size(110, 16)
        Me.LabelBatch.TabIndex = 30
        Me.LabelBatch.Text = "Porcentaje 1"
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
        'LabelModified
        '
        Me.LabelModified.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModified.Location = New System.Drawing.Point(323, 168)
        Me.LabelModified.Name = "LabelModified"
        Me.LabelModified.Size = New System.Drawing.Size(20, 16)
        Me.LabelModified.TabIndex = 32
        Me.LabelModified.Text = "%"
        '
        'LabelRetry
        '
        Me.LabelRetry.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelRetry.Location = New System.Drawing.Point(375, 148)
        Me.LabelRetry.Name = "LabelRetry"
        Me.LabelRetry.Size = New System.Drawing.Size(110, 16)
        Me.LabelRetry.TabIndex = 33
        Me.LabelRetry.Text = "Porcentaje 2"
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
        'LabelCreated
        '
        Me.LabelCreated.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCreated.Location = New System.Drawing.Point(448, 168)
        Me.LabelCreated.Name = "LabelCreated"
        Me.LabelCreated.Size = New System.Drawing.Size(20, 16)
        Me.LabelCreated.TabIndex = 35
        Me.LabelCreated.Text = "%"
        '
        'LabelTimeout
        '
        Me.LabelTimeout.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelTimeout.Location = New System.Drawing.Point(500, 148)
        Me.LabelTimeout.Name = "LabelTimeout"
        Me.LabelTimeout.Size = New System.Drawing.Size(110, 16)
        Me.LabelTimeout.TabIndex = 36
        Me.LabelTimeout.Text = "Porcentaje 3"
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
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(573, 168)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(20, 16)
        Me.LabelVersion.TabIndex = 38
        Me.LabelVersion.Text = "%"
        '
        'LabelDelay
        '
        Me.LabelDelay.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelDelay.Location = New System.Drawing.Point(625, 148)
        Me.LabelDelay.Name = "LabelDelay"
        Me.LabelDelay.Size = New System.Drawing.Size(110, 16)
        Me.LabelDelay.TabIndex = 39
        Me.LabelDelay.Text = "Porcentaje 4"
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
        'LabelStatus
        '
        Me.LabelStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.Location = New System.Drawing.Point(698, 168)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(20, 16)
        Me.LabelStatus.TabIndex = 41
        Me.LabelStatus.Text = "%"
        '
        'LabelLimit
        '
        Me.LabelLimit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelLimit.Location = New System.Drawing.Point(750, 148)
        Me.LabelLimit.Name = "LabelLimit"
        Me.LabelLimit.Size = New System.Drawing.Size(110, 16)
        Me.LabelLimit.TabIndex = 42
        Me.LabelLimit.Text = "Porcentaje 5"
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
        'LabelOwner
        '
        Me.LabelOwner.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOwner.Location = New System.Drawing.Point(823, 168)
        Me.LabelOwner.Name = "LabelOwner"
        Me.LabelOwner.Size = New System.Drawing.Size(20, 16)
        Me.LabelOwner.TabIndex = 44
        Me.LabelOwner.Text = "%"
        '
        'CaptionLabel7
        '
        Me.CaptionLabel7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel7.Location = New System.Drawing.Point(10, 240)
        Me.CaptionLabel7.Name = "CaptionLabel7"
        Me.CaptionLabel7.Size = New System.Drawing.Size(75, 16)
        Me.CaptionLabel7.TabIndex = 45
        Me.CaptionLabel7.Text = "Tramo 3"
        '
        'CaptionLabel6
        '
        Me.CaptionLabel6.BackColor = System.Drawing.Color.White
        Me.CaptionLabel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CaptionLabel6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CaptionLabel6.Location = New System.Drawing.Point(90, 238)
        Me.CaptionLabel6.Name = "CaptionLabel6"
        Me.CaptionLabel6.Size = New System.Drawing.Size(70, 20)
        Me.CaptionLabel6.TabIndex = 46
        Me.CaptionLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelNotes
        '
        Me.LabelNotes.BackColor = System.Drawing.Color.White
        Me.LabelNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNotes.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelNotes.Location = New System.Drawing.Point(165, 238)
        Me.LabelNotes.Name = "LabelNotes"
        Me.LabelNotes.Size = New System.Drawing.Size(70, 20)
        Me.LabelNotes.TabIndex = 47
        Me.LabelNotes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelUnit
        '
        Me.LabelUnit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelUnit.Location = New System.Drawing.Point(250, 218)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(110, 16)
        Me.LabelUnit.TabIndex = 48
        Me.LabelUnit.Text = "Porcentaje 1"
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
        'LabelRange
        '
        Me.LabelRange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRange.Location = New System.Drawing.Point(323, 238)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Size = New System.Drawing.Size(20, 16)
        Me.LabelRange.TabIndex = 50
        Me.LabelRange.Text = "%"
        '
        'LabelStep
        '
        Me.LabelStep.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelStep.Location = New System.Drawing.Point(375, 218)
        Me.LabelStep.Name = "LabelStep"
        Me.LabelStep.Size = New System.Drawing.Size(110, 16)
        Me.LabelStep.TabIndex = 51
        Me.LabelStep.Text = "Porcentaje 2"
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
        'LabelMaximum
        '
        Me.LabelMaximum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaximum.Location = New System.Drawing.Point(448, 238)
        Me.LabelMaximum.Name = "LabelMaximum"
        Me.LabelMaximum.Size = New System.Drawing.Size(20, 16)
        Me.LabelMaximum.TabIndex = 53
        Me.LabelMaximum.Text = "%"
        '
        'LabelEnd
        '
        Me.LabelEnd.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelEnd.Location = New System.Drawing.Point(500, 218)
        Me.LabelEnd.Name = "LabelEnd"
        Me.LabelEnd.Size = New System.Drawing.Size(110, 16)
        Me.LabelEnd.TabIndex = 54
        Me.LabelEnd.Text = "Porcentaje 3"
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
        'LabelMinimum
        '
        Me.LabelMinimum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinimum.Location = New System.Drawing.Point(573, 238)
        Me.LabelMinimum.Name = "LabelMinimum"
        Me.LabelMinimum.Size = New System.Drawing.Size(20, 16)
        Me.LabelMinimum.TabIndex = 56
        Me.LabelMinimum.Text = "%"
        '
        'LabelStart
        '
        Me.LabelStart.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelStart.Location = New System.Drawing.Point(625, 218)
        Me.LabelStart.Name = "LabelStart"
        Me.LabelStart.Size = New System.Drawing.Size(110, 16)
        Me.LabelStart.TabIndex = 57
        Me.LabelStart.Text = "Porcentaje 4"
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
        'LabelAverage
        '
        Me.LabelAverage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAverage.Location = New System.Drawing.Point(698, 238)
        Me.LabelAverage.Name = "LabelAverage"
        Me.LabelAverage.Size = New System.Drawing.Size(20, 16)
        Me.LabelAverage.TabIndex = 59
        Me.LabelAverage.Text = "%"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ExtraLabel.Location = New System.Drawing.Point(750, 218)
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.ExtraLabel.Size = New System.Drawing.Size(110, 16)
        Me.ExtraLabel.TabIndex = 60
        Me.ExtraLabel.Text = "Porcentaje 5"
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
        'LabelCount
        '
        Me.LabelCount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(823, 238)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(20, 16)
        Me.LabelCount.TabIndex = 62
        Me.LabelCount.Text = "%"
        '
        'CaptionLabel9
        '
        Me.CaptionLabel9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel9.Location = New System.Drawing.Point(10, 310)
        Me.CaptionLabel9.Name = "CaptionLabel9"
        Me.CaptionLabel9.Size = New System.Drawing.Size(75, 16)
        Me.CaptionLabel9.TabIndex = 63
        Me.CaptionLabel9.Text = "Tramo 4"
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.White
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AmountLabel.Location = New System.Drawing.Point(90, 308)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(70, 20)
        Me.AmountLabel.TabIndex = 64
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CaptionLabel10
        '
        Me.CaptionLabel10.BackColor = System.Drawing.Color.White
        Me.CaptionLabel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CaptionLabel10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CaptionLabel10.Location = New System.Drawing.Point(165, 308)
        Me.CaptionLabel10.Name = "CaptionLabel10"
        Me.CaptionLabel10.Size = New System.Drawing.Size(70, 20)
        Me.CaptionLabel10.TabIndex = 65
        Me.CaptionLabel10.Text = "Sin límite"
        Me.CaptionLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.StatusLabel.Location = New System.Drawing.Point(250, 288)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(110, 16)
        Me.StatusLabel.TabIndex = 66
        Me.StatusLabel.Text = "Porcentaje 1"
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
        'UnitLabel
        '
        Me.UnitLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(323, 308)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(20, 16)
        Me.UnitLabel.TabIndex = 68
        Me.UnitLabel.Text = "%"
        '
        'NoteLabel
        '
        Me.NoteLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NoteLabel.Location = New System.Drawing.Point(375, 288)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(110, 16)
        Me.NoteLabel.TabIndex = 69
        Me.NoteLabel.Text = "Porcentaje 2"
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
        'SubtotalLabel
        '
        Me.SubtotalLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtotalLabel.Location = New System.Drawing.Point(448, 308)
        Me.SubtotalLabel.Name = "SubtotalLabel"
        Me.SubtotalLabel.Size = New System.Drawing.Size(20, 16)
        Me.SubtotalLabel.TabIndex = 71
        Me.SubtotalLabel.Text = "%"
        '
        'PrefixLabel
        '
        Me.PrefixLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PrefixLabel.Location = New System.Drawing.Point(500, 288)
        Me.PrefixLabel.Name = "PrefixLabel"
        Me.PrefixLabel.Size = New System.Drawing.Size(110, 16)
        Me.PrefixLabel.TabIndex = 72
        Me.PrefixLabel.Text = "Porcentaje 3"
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
        'RangeLabel
        '
        Me.RangeLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeLabel.Location = New System.Drawing.Point(573, 308)
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeLabel.Size = New System.Drawing.Size(20, 16)
        Me.RangeLabel.TabIndex = 74
        Me.RangeLabel.Text = "%"
        '
        'SuffixLabel
        '
        Me.SuffixLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SuffixLabel.Location = New System.Drawing.Point(625, 288)
        Me.SuffixLabel.Name = "SuffixLabel"
        Me.SuffixLabel.Size = New System.Drawing.Size(110, 16)
        Me.SuffixLabel.TabIndex = 75
        Me.SuffixLabel.Text = "Porcentaje 4"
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
        'CommissionLabel
        '
        Me.CommissionLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommissionLabel.Location = New System.Drawing.Point(698, 308)
        Me.CommissionLabel.Name = "CommissionLabel"
        Me.CommissionLabel.Size = New System.Drawing.Size(20, 16)
        Me.CommissionLabel.TabIndex = 77
        Me.CommissionLabel.Text = "%"
        '
        'RateCaptionLabel
        '
        Me.RateCaptionLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RateCaptionLabel.Location = New System.Drawing.Point(750, 288)
        Me.RateCaptionLabel.Name = "RateCaptionLabel"
        Me.RateCaptionLabel.Size = New System.Drawing.Size(110, 16)
        Me.RateCaptionLabel.TabIndex = 78
        Me.RateCaptionLabel.Text = "Porcentaje 5"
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
        'TotalLabel
        '
        Me.TotalLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(823, 308)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(20, 16)
        Me.TotalLabel.TabIndex = 80
        Me.TotalLabel.Text = "%"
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
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1LimitBox As System.Windows.Forms.TextBox
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents BaseSalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents MaxPanel As System.Windows.Forms.Panel
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent5Box As System.Windows.Forms.TextBox
    Friend WithEvents RateCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent4Box As System.Windows.Forms.TextBox
    Friend WithEvents SuffixLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent3Box As System.Windows.Forms.TextBox
    Friend WithEvents PrefixLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent2Box As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Percent1Box As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents SubtotalLabel As System.Windows.Forms.Label
    Friend WithEvents CommissionLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents LimitLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents Interval3Percent5Box As System.Windows.Forms.TextBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents Interval3Percent4Box As System.Windows.Forms.TextBox
    Friend WithEvents IntervalTextBox As System.Windows.Forms.TextBox
End Class
