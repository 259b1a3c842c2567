Partial Class frmCalculo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.lbl_manual = New System.Windows.Forms.Label()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.OverlayPanel = New System.Windows.Forms.Panel()
        Me.LabelStartDate = New System.Windows.Forms.Label()
        Me.LabelStartDateValue = New System.Windows.Forms.Label()
        Me.LabelEndDate = New System.Windows.Forms.Label()
        Me.LabelEndDateValue = New System.Windows.Forms.Label()
        Me.LabelStartCalendar = New System.Windows.Forms.Label()
        Me.StartCalendar = New System.Windows.Forms.MonthCalendar()
        Me.LabelEndCalendar = New System.Windows.Forms.Label()
        Me.EndCalendar = New System.Windows.Forms.MonthCalendar()
        Me.RateRadioButton = New System.Windows.Forms.RadioButton()
        Me.AmountRadioButton = New System.Windows.Forms.RadioButton()
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.FirstTierBox = New System.Windows.Forms.TextBox()
        Me.BaseAmountBox2 = New System.Windows.Forms.TextBox()
        Me.TextBoxRegion = New System.Windows.Forms.TextBox()
        Me.FourthTierBox = New System.Windows.Forms.TextBox()
        Me.CommissionTextBox = New System.Windows.Forms.TextBox()
        Me.SalesAmountBox = New System.Windows.Forms.TextBox()
        Me.FourthSourceBox = New System.Windows.Forms.TextBox()
        Me.AccumulatedTextBox = New System.Windows.Forms.TextBox()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.DetailOverlayPanel = New System.Windows.Forms.Panel()
        Me.FirstTargetBox = New System.Windows.Forms.TextBox()
        Me.SecondTargetBox = New System.Windows.Forms.TextBox()
        Me.TextBoxThird = New System.Windows.Forms.TextBox()
        Me.FourthTargetBox = New System.Windows.Forms.TextBox()
        Me.FifthTargetBox = New System.Windows.Forms.TextBox()
        Me.SixthTargetBox = New System.Windows.Forms.TextBox()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.LoadProgress = New System.Windows.Forms.ProgressBar()
        Me.ChartPanel = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.GridCommissions = New System.Windows.Forms.DataGridView()
        Me.PanelSummary = New System.Windows.Forms.Panel()
        Me.LabelSales = New System.Windows.Forms.Label()
        Me.GridSales = New System.Windows.Forms.DataGridView()
        Me.GridColumnFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.MiddleInputBox = New System.Windows.Forms.TextBox()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.BoxE = New System.Windows.Forms.TextBox()
        Me.LabelF = New System.Windows.Forms.Label()
        Me.BoxF = New System.Windows.Forms.TextBox()
        Me.LabelFee = New System.Windows.Forms.Label()
        Me.GridHistory = New System.Windows.Forms.DataGridView()
        Me.GridColumnSecond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelAmount = New System.Windows.Forms.Label()
        Me.MiddleFooterBox = New System.Windows.Forms.TextBox()
        Me.DiscountLabel = New System.Windows.Forms.Label()
        Me.DiscountBox = New System.Windows.Forms.TextBox()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.AmountBox = New System.Windows.Forms.TextBox()
        Me.LabelPercent = New System.Windows.Forms.Label()
        Me.GridTiers = New System.Windows.Forms.DataGridView()
        Me.GridColumnThird = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTier = New System.Windows.Forms.Label()
        Me.RightInputBox = New System.Windows.Forms.TextBox()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.PercentBox = New System.Windows.Forms.TextBox()
        Me.ValueLabelD = New System.Windows.Forms.Label()
        Me.ValueBoxD = New System.Windows.Forms.TextBox()
        Me.HintPanel = New System.Windows.Forms.Panel()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.UnreconciledCreditLabel = New System.Windows.Forms.Label()
        Me.UnreconciledCreditBox = New System.Windows.Forms.TextBox()
        Me.UnreconciledDebitLabel = New System.Windows.Forms.Label()
        Me.UnreconciledDebitBox = New System.Windows.Forms.TextBox()
        Me.TotalCommissionsLabel = New System.Windows.Forms.Label()
        Me.TotalCommissionsBox = New System.Windows.Forms.TextBox()
        Me.SalaryLabel = New System.Windows.Forms.Label()
        Me.SalaryBox = New System.Windows.Forms.TextBox()
        Me.TotalPayLabel = New System.Windows.Forms.Label()
        Me.TotalPayBox = New System.Windows.Forms.TextBox()
        Me.CommissionsSumBox = New System.Windows.Forms.TextBox()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.BaseSalaryLabel = New System.Windows.Forms.Label()
        Me.BaseSalaryBox = New System.Windows.Forms.TextBox()
        Me.EditSalaryButton = New System.Windows.Forms.Button()
        Me.AcceptSalaryButton = New System.Windows.Forms.Button()
        Me.CancelSalaryButton = New System.Windows.Forms.Button()
        Me.PanelTop.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        Me.OverlayPanel.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        Me.DetailOverlayPanel.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.PanelButtons.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.ChartPanel.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.GridCommissions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSummary.SuspendLayout()
        CType(Me.GridSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTiers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HintPanel.SuspendLayout()
        Me.InputPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.TitleLabel)
        Me.PanelTop.Controls.Add(Me.LabelUnit)
        Me.PanelTop.Controls.Add(Me.lbl_manual)
        Me.PanelTop.Controls.Add(Me.PanelLeft)
        Me.PanelTop.Controls.Add(Me.DetailPanel)
        Me.PanelTop.Controls.Add(Me.DetailOverlayPanel)
        Me.PanelTop.Controls.Add(Me.OptionsPanel)
        Me.PanelTop.Controls.Add(Me.PanelButtons)
        Me.PanelTop.Controls.Add(Me.CalculateButton)
        Me.PanelTop.Controls.Add(Me.PrintButton)
        Me.PanelTop.Controls.Add(Me.ButtonPanel)
        Me.PanelTop.Controls.Add(Me.ChartPanel)
        Me.PanelTop.Controls.Add(Me.InputPanel)
        Me.PanelTop.Controls.Add(Me.FooterPanel)
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1000, 680)
        Me.PanelTop.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Location = New System.Drawing.Point(70, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(230, 22)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Cálculo de Comisiones"
        '
        'LabelUnit
        '
        Me.LabelUnit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnit.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelUnit.Location = New System.Drawing.Point(72, 40)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(500, 20)
        Me.LabelUnit.TabIndex = 1
        Me.LabelUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_manual
        '
        Me.lbl_manual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_manual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_manual.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_manual.Location = New System.Drawing.Point(880, 12)
        Me.lbl_manual.Name = "lbl_manual"
        Me.lbl_manual.Size = New System.Drawing.Size(100, 18)
        Me.lbl_manual.TabIndex = 2
        Me.lbl_manual.Text = "Manual"
        Me.lbl_manual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelLeft
        '
        Me.PanelLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelLeft.Controls.Add(Me.OverlayPanel)
        Me.PanelLeft.Controls.Add(Me.LabelStartCalendar)
        Me.PanelLeft.Controls.Add(Me.StartCalendar)
        Me.PanelLeft.Controls.Add(Me.LabelEndCalendar)
        Me.PanelLeft.Controls.Add(Me.EndCalendar)
        Me.PanelLeft.Controls.Add(Me.RateRadioButton)
        Me.PanelLeft.Controls.Add(Me.AmountRadioButton)
        Me.PanelLeft.Controls.Add(Me.ActiveCheckBox)
        Me.PanelLeft.Location = New System.Drawing.Point(10, 70)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(250, 470)
        Me.PanelLeft.TabIndex = 3
        '
        'OverlayPanel
        '
        Me.OverlayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OverlayPanel.Controls.Add(Me.LabelStartDate)
        Me.OverlayPanel.Controls.Add(Me.LabelStartDateValue)
        Me.OverlayPanel.Controls.Add(Me.LabelEndDate)
        Me.OverlayPanel.Controls.Add(Me.LabelEndDateValue)
        Me.OverlayPanel.Location = New System.Drawing.Point(0, 0)
        Me.OverlayPanel.Name = "OverlayPanel"
        Me.OverlayPanel.Size = New System.Drawing.Size(250, 470)
        Me.OverlayPanel.TabIndex = 0
        Me.OverlayPanel.Visible = False
        '
        'LabelStartDate
        '
        Me.LabelStartDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStartDate.Location = New System.Drawing.Point(12, 8)
        Me.LabelStartDate.Name = "LabelStartDate"
        Me.LabelStartDate.Size = New System.Drawing.Size(226, 18)
        Me.LabelStartDate.TabIndex = 0
        Me.LabelStartDate.Text = "Fecha desde"
        Me.LabelStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelStartDateValue
        '
        Me.LabelStartDateValue.BackColor = System.Drawing.Color.White
        Me.LabelStartDateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelStartDateValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStartDateValue.Location = New System.Drawing.Point(12, 40)
        Me.LabelStartDateValue.Name = "LabelStartDateValue"
        Me.LabelStartDateValue.Size = New System.Drawing.Size(226, 30)
        Me.LabelStartDateValue.TabIndex = 1
        Me.LabelStartDateValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEndDate
        '
        Me.LabelEndDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEndDate.Location = New System.Drawing.Point(12, 200)
        Me.LabelEndDate.Name = "LabelEndDate"
        Me.LabelEndDate.Size = New System.Drawing.Size(226, 18)
        Me.LabelEndDate.TabIndex = 2
        Me.LabelEndDate.Text = "Fecha hasta"
        Me.LabelEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEndDateValue
        '
        Me.LabelEndDateValue.BackColor = System.Drawing.Color.White
        Me.LabelEndDateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelEndDateValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEndDateValue.Location = New System.Drawing.Point(12, 232)
        Me.LabelEndDateValue.Name = "LabelEndDateValue"
        Me.LabelEndDateValue.Size = New System.Drawing.Size(226, 30)
        Me.LabelEndDateValue.TabIndex = 3
        Me.LabelEndDateValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelStartCalendar
        '
        Me.LabelStartCalendar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStartCalendar.Location = New System.Drawing.Point(12, 8)
        Me.LabelStartCalendar.Name = "LabelStartCalendar"
        Me.LabelStartCalendar.Size = New System.Drawing.Size(226, 18)
        Me.LabelStartCalendar.TabIndex = 1
        Me.LabelStartCalendar.Text = "Fecha desde"
        Me.LabelStartCalendar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartCalendar
        '
        Me.StartCalendar.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.StartCalendar.Location = New System.Drawing.Point(30, 28)
        Me.StartCalendar.MaxSelectionCount = 1
        Me.StartCalendar.Name = "StartCalendar"
        Me.StartCalendar.TabIndex = 2
        '
        'LabelEndCalendar
        '
        Me.LabelEndCalendar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEndCalendar.Location = New System.Drawing.Point(12, 200)
        Me.LabelEndCalendar.Name = "LabelEndCalendar"
        Me.LabelEndCalendar.Size = New System.Drawing.Size(226, 18)
        Me.LabelEndCalendar.TabIndex = 3
        Me.LabelEndCalendar.Text = "Fecha hasta"
        Me.LabelEndCalendar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EndCalendar
        '
        Me.EndCalendar.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.EndCalendar.Location = New System.Drawing.Point(30, 220)
        Me.EndCalendar.MaxSelectionCount = 1
        Me.EndCalendar.Name = "EndCalendar"
        Me.EndCalendar.TabIndex = 4
        '
        'RateRadioButton
        '
        Me.RateRadioButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateRadioButton.Location = New System.Drawing.Point(12, 392)
        Me.RateRadioButton.Name = "RateRadioButton"
        Me.RateRadioButton.Size = New System.Drawing.Size(226, 20)
        Me.RateRadioButton.TabIndex = 5
        Me.RateRadioButton.Text = "Por tasa"
        '
        'AmountRadioButton
        '
        Me.AmountRadioButton.Checked = True
        Me.AmountRadioButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountRadioButton.Location = New System.Drawing.Point(12, 414)
        Me.AmountRadioButton.Name = "AmountRadioButton"
        Me.AmountRadioButton.Size = New System.Drawing.Size(226, 20)
        Me.AmountRadioButton.TabIndex = 6
        Me.AmountRadioButton.TabStop = True
        Me.AmountRadioButton.Text = "Por importe"
        '
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveCheckBox.Location = New System.Drawing.Point(12, 438)
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.ActiveCheckBox.Size = New System.Drawing.Size(226, 20)
        Me.ActiveCheckBox.TabIndex = 7
        Me.ActiveCheckBox.Text = "Incluir abonos"
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.DetailPanel.Controls.Add(Me.FirstTierBox)
        Me.DetailPanel.Controls.Add(Me.BaseAmountBox2)
        Me.DetailPanel.Controls.Add(Me.TextBoxRegion)
        Me.DetailPanel.Controls.Add(Me.FourthTierBox)
        Me.DetailPanel.Controls.Add(Me.CommissionTextBox)
        Me.DetailPanel.Controls.Add(Me.SalesAmountBox)
        Me.DetailPanel.Controls.Add(Me.FourthSourceBox)
        Me.DetailPanel.Controls.Add(Me.AccumulatedTextBox)
        Me.DetailPanel.Controls.Add(Me.LabelCode)
        Me.DetailPanel.Controls.Add(Me.TextBoxCode)
        Me.DetailPanel.Location = New System.Drawing.Point(10, 548)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Size = New System.Drawing.Size(250, 54)
        Me.DetailPanel.TabIndex = 4
        '
        'FirstTierBox
        '
        Me.FirstTierBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FirstTierBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FirstTierBox.Location = New System.Drawing.Point(6, 4)
        Me.FirstTierBox.Name = "FirstTierBox"
        Me.FirstTierBox.Size = New System.Drawing.Size(44, 20)
        Me.FirstTierBox.TabIndex = 0
        Me.FirstTierBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BaseAmountBox2
        '
        Me.BaseAmountBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseAmountBox2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BaseAmountBox2.Location = New System.Drawing.Point(54, 4)
        Me.BaseAmountBox2.Name = "BaseAmountBox2"
        Me.BaseAmountBox2.Size = New System.Drawing.Size(44, 20)
        Me.BaseAmountBox2.TabIndex = 1
        Me.BaseAmountBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRegion
        '
        Me.TextBoxRegion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRegion.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextBoxRegion.Location = New System.Drawing.Point(102, 4)
        Me.TextBoxRegion.Name = "TextBoxRegion"
        Me.TextBoxRegion.Size = New System.Drawing.Size(44, 20)
        Me.TextBoxRegion.TabIndex = 2
        Me.TextBoxRegion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthTierBox
        '
        Me.FourthTierBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FourthTierBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FourthTierBox.Location = New System.Drawing.Point(150, 4)
        Me.FourthTierBox.Name = "FourthTierBox"
        Me.FourthTierBox.Size = New System.Drawing.Size(44, 20)
        Me.FourthTierBox.TabIndex = 3
        Me.FourthTierBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CommissionTextBox
        '
        Me.CommissionTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommissionTextBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CommissionTextBox.Location = New System.Drawing.Point(198, 4)
        Me.CommissionTextBox.Name = "CommissionTextBox"
        Me.CommissionTextBox.Size = New System.Drawing.Size(44, 20)
        Me.CommissionTextBox.TabIndex = 4
        Me.CommissionTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SalesAmountBox
        '
        Me.SalesAmountBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesAmountBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SalesAmountBox.Location = New System.Drawing.Point(6, 30)
        Me.SalesAmountBox.Name = "SalesAmountBox"
        Me.SalesAmountBox.Size = New System.Drawing.Size(44, 20)
        Me.SalesAmountBox.TabIndex = 5
        Me.SalesAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthSourceBox
        '
        Me.FourthSourceBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FourthSourceBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FourthSourceBox.Location = New System.Drawing.Point(54, 30)
        Me.FourthSourceBox.Name = "FourthSourceBox"
        Me.FourthSourceBox.Size = New System.Drawing.Size(44, 20)
        Me.FourthSourceBox.TabIndex = 6
        Me.FourthSourceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AccumulatedTextBox
        '
        Me.AccumulatedTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccumulatedTextBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AccumulatedTextBox.Location = New System.Drawing.Point(102, 30)
        Me.AccumulatedTextBox.Name = "AccumulatedTextBox"
        Me.AccumulatedTextBox.Size = New System.Drawing.Size(44, 20)
        Me.AccumulatedTextBox.TabIndex = 7
        Me.AccumulatedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCode
        '
        Me.LabelCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelCode.Location = New System.Drawing.Point(150, 32)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(44, 16)
        Me.LabelCode.TabIndex = 8
        Me.LabelCode.Text = "Código"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextBoxCode.Location = New System.Drawing.Point(198, 30)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(44, 20)
        Me.TextBoxCode.TabIndex = 9
        '
        'DetailOverlayPanel
        '
        Me.DetailOverlayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.DetailOverlayPanel.Controls.Add(Me.FirstTargetBox)
        Me.DetailOverlayPanel.Controls.Add(Me.SecondTargetBox)
        Me.DetailOverlayPanel.Controls.Add(Me.TextBoxThird)
        Me.DetailOverlayPanel.Controls.Add(Me.FourthTargetBox)
        Me.DetailOverlayPanel.Controls.Add(Me.FifthTargetBox)
        Me.DetailOverlayPanel.Controls.Add(Me.SixthTargetBox)
        Me.DetailOverlayPanel.Location = New System.Drawing.Point(10, 548)
        Me.DetailOverlayPanel.Name = "DetailOverlayPanel"
        Me.DetailOverlayPanel.Size = New System.Drawing.Size(250, 54)
        Me.DetailOverlayPanel.TabIndex = 5
        Me.DetailOverlayPanel.Visible = False
        '
        'FirstTargetBox
        '
        Me.FirstTargetBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FirstTargetBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FirstTargetBox.Location = New System.Drawing.Point(6, 4)
        Me.FirstTargetBox.Name = "FirstTargetBox"
        Me.FirstTargetBox.ReadOnly = True
        Me.FirstTargetBox.Size = New System.Drawing.Size(76, 20)
        Me.FirstTargetBox.TabIndex = 0
        Me.FirstTargetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SecondTargetBox
        '
        Me.SecondTargetBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondTargetBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SecondTargetBox.Location = New System.Drawing.Point(86, 4)
        Me.SecondTargetBox.Name = "SecondTargetBox"
        Me.SecondTargetBox.ReadOnly = True
        Me.SecondTargetBox.Size = New System.Drawing.Size(76, 20)
        Me.SecondTargetBox.TabIndex = 1
        Me.SecondTargetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxThird
        '
        Me.TextBoxThird.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxThird.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextBoxThird.Location = New System.Drawing.Point(166, 4)
        Me.TextBoxThird.Name = "TextBoxThird"
        Me.TextBoxThird.ReadOnly = True
        Me.TextBoxThird.Size = New System.Drawing.Size(76, 20)
        Me.TextBoxThird.TabIndex = 2
        Me.TextBoxThird.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthTargetBox
        '
        Me.FourthTargetBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FourthTargetBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FourthTargetBox.Location = New System.Drawing.Point(6, 30)
        Me.FourthTargetBox.Name = "FourthTargetBox"
        Me.FourthTargetBox.ReadOnly = True
        Me.FourthTargetBox.Size = New System.Drawing.Size(76, 20)
        Me.FourthTargetBox.TabIndex = 3
        Me.FourthTargetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FifthTargetBox
        '
        Me.FifthTargetBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FifthTargetBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FifthTargetBox.Location = New System.Drawing.Point(86, 30)
        Me.FifthTargetBox.Name = "FifthTargetBox"
        Me.FifthTargetBox.ReadOnly = True
        Me.FifthTargetBox.Size = New System.Drawing.Size(76, 20)
        Me.FifthTargetBox.TabIndex = 4
        Me.FifthTargetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SixthTargetBox
        '
        Me.SixthTargetBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SixthTargetBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SixthTargetBox.Location = New System.Drawing.Point(166, 30)
        Me.SixthTargetBox.Name = "SixthTargetBox"
        Me.SixthTargetBox.ReadOnly = True
        Me.SixthTargetBox.Size = New System.Drawing.Size(76, 20)
        Me.SixthTargetBox.TabIndex = 5
        Me.SixthTargetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OptionsPanel.Location = New System.Drawing.Point(10, 548)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(250, 54)
        Me.OptionsPanel.TabIndex = 6
        '
        'PanelButtons
        '
        Me.PanelButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelButtons.Location = New System.Drawing.Point(10, 548)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(250, 54)
        Me.PanelButtons.TabIndex = 7
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.CalculateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalculateButton.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateButton.Location = New System.Drawing.Point(10, 610)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(250, 50)
        Me.CalculateButton.TabIndex = 8
        Me.CalculateButton.Text = "Calcular"
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.Location = New System.Drawing.Point(10, 610)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(250, 50)
        Me.PrintButton.TabIndex = 9
        Me.PrintButton.Text = "Listado"
        Me.PrintButton.UseVisualStyleBackColor = False
        Me.PrintButton.Visible = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonPanel.Controls.Add(Me.ProgressLabel)
        Me.ButtonPanel.Controls.Add(Me.LoadProgress)
        Me.ButtonPanel.Location = New System.Drawing.Point(10, 610)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(250, 50)
        Me.ButtonPanel.TabIndex = 10
        Me.ButtonPanel.Visible = False
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.Location = New System.Drawing.Point(8, 4)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(234, 16)
        Me.ProgressLabel.TabIndex = 0
        Me.ProgressLabel.Text = "Calculando..."
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(8, 24)
        Me.LoadProgress.Name = "LoadProgress"
        Me.LoadProgress.Size = New System.Drawing.Size(234, 18)
        Me.LoadProgress.TabIndex = 1
        '
        'ChartPanel
        '
        Me.ChartPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChartPanel.Controls.Add(Me.PanelGrid)
        Me.ChartPanel.Controls.Add(Me.PanelSummary)
        Me.ChartPanel.Location = New System.Drawing.Point(270, 70)
        Me.ChartPanel.Name = "ChartPanel"
        Me.ChartPanel.Size = New System.Drawing.Size(720, 455)
        Me.ChartPanel.TabIndex = 11
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.GridCommissions)
        Me.PanelGrid.Location = New System.Drawing.Point(5, 5)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(710, 130)
        Me.PanelGrid.TabIndex = 0
        '
        'GridCommissions
        '
        Me.GridCommissions.AllowUserToAddRows = False
        Me.GridCommissions.AllowUserToDeleteRows = False
        Me.GridCommissions.BackgroundColor = System.Drawing.Color.White
        Me.GridCommissions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCommissions.Location = New System.Drawing.Point(0, 0)
        Me.GridCommissions.Name = "GridCommissions"
        Me.GridCommissions.ReadOnly = True
        Me.GridCommissions.RowHeadersWidth = 120
        Me.GridCommissions.Size = New System.Drawing.Size(710, 130)
        Me.GridCommissions.TabIndex = 0
        '
        'PanelSummary
        '
        Me.PanelSummary.Controls.Add(Me.LabelSales)
        Me.PanelSummary.Controls.Add(Me.GridSales)
        Me.PanelSummary.Controls.Add(Me.LabelStatus)
        Me.PanelSummary.Controls.Add(Me.MiddleInputBox)
        Me.PanelSummary.Controls.Add(Me.LabelE)
        Me.PanelSummary.Controls.Add(Me.BoxE)
        Me.PanelSummary.Controls.Add(Me.LabelF)
        Me.PanelSummary.Controls.Add(Me.BoxF)
        Me.PanelSummary.Controls.Add(Me.LabelFee)
        Me.PanelSummary.Controls.Add(Me.GridHistory)
        Me.PanelSummary.Controls.Add(Me.LabelAmount)
        Me.PanelSummary.Controls.Add(Me.MiddleFooterBox)
        Me.PanelSummary.Controls.Add(Me.DiscountLabel)
        Me.PanelSummary.Controls.Add(Me.DiscountBox)
        Me.PanelSummary.Controls.Add(Me.AmountLabel)
        Me.PanelSummary.Controls.Add(Me.AmountBox)
        Me.PanelSummary.Controls.Add(Me.LabelPercent)
        Me.PanelSummary.Controls.Add(Me.GridTiers)
        Me.PanelSummary.Controls.Add(Me.LabelTier)
        Me.PanelSummary.Controls.Add(Me.RightInputBox)
        Me.PanelSummary.Controls.Add(Me.PercentLabel)
        Me.PanelSummary.Controls.Add(Me.PercentBox)
        Me.PanelSummary.Controls.Add(Me.ValueLabelD)
        Me.PanelSummary.Controls.Add(Me.ValueBoxD)
        Me.PanelSummary.Controls.Add(Me.HintPanel)
        Me.PanelSummary.Location = New System.Drawing.Point(5, 140)
        Me.PanelSummary.Name = "PanelSummary"
        Me.PanelSummary.Size = New System.Drawing.Size(710, 310)
        Me.PanelSummary.TabIndex = 1
        '
        'LabelSales
        '
        Me.LabelSales.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSales.Location = New System.Drawing.Point(0, 0)
        Me.LabelSales.Name = "LabelSales"
        Me.LabelSales.Size = New System.Drawing.Size(232, 18)
        Me.LabelSales.TabIndex = 0
        Me.LabelSales.Text = "Descuento con tarjeta"
        Me.LabelSales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridSales
        '
        Me.GridSales.AllowUserToAddRows = False
        Me.GridSales.AllowUserToDeleteRows = False
        Me.GridSales.BackgroundColor = System.Drawing.Color.White
        Me.GridSales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridColumnFirst})
        Me.GridSales.Location = New System.Drawing.Point(0, 20)
        Me.GridSales.Name = "GridSales"
        Me.GridSales.ReadOnly = True
        Me.GridSales.RowHeadersVisible = False
        Me.GridSales.Size = New System.Drawing.Size(232, 190)
        Me.GridSales.TabIndex = 1
        Me.GridSales.Visible = False
        '
        'GridColumnFirst
        '
        Me.GridColumnFirst.DataPropertyName = "tjcod"
        Me.GridColumnFirst.HeaderText = "Tarjeta"
        Me.GridColumnFirst.Name = "tjcod"
        Me.GridColumnFirst.ReadOnly = True
        '
        'LabelStatus
        '
        Me.LabelStatus.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelStatus.Location = New System.Drawing.Point(0, 218)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(125, 16)
        Me.LabelStatus.TabIndex = 2
        Me.LabelStatus.Text = "Porcentaje"
        '
        'MiddleInputBox
        '
        Me.MiddleInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MiddleInputBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.MiddleInputBox.Location = New System.Drawing.Point(132, 216)
        Me.MiddleInputBox.Name = "MiddleInputBox"
        Me.MiddleInputBox.ReadOnly = True
        Me.MiddleInputBox.Size = New System.Drawing.Size(100, 20)
        Me.MiddleInputBox.TabIndex = 3
        Me.MiddleInputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelE
        '
        Me.LabelE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelE.Location = New System.Drawing.Point(0, 244)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(125, 16)
        Me.LabelE.TabIndex = 4
        Me.LabelE.Text = "Acreditado"
        '
        'BoxE
        '
        Me.BoxE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BoxE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BoxE.Location = New System.Drawing.Point(132, 242)
        Me.BoxE.Name = "BoxE"
        Me.BoxE.ReadOnly = True
        Me.BoxE.Size = New System.Drawing.Size(100, 20)
        Me.BoxE.TabIndex = 5
        Me.BoxE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelF
        '
        Me.LabelF.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelF.Location = New System.Drawing.Point(0, 270)
        Me.LabelF.Name = "LabelF"
        Me.LabelF.Size = New System.Drawing.Size(125, 16)
        Me.LabelF.TabIndex = 6
        Me.LabelF.Text = "Debitado"
        '
        'BoxF
        '
        Me.BoxF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BoxF.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BoxF.Location = New System.Drawing.Point(132, 268)
        Me.BoxF.Name = "BoxF"
        Me.BoxF.ReadOnly = True
        Me.BoxF.Size = New System.Drawing.Size(100, 20)
        Me.BoxF.TabIndex = 7
        Me.BoxF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelFee
        '
        Me.LabelFee.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFee.Location = New System.Drawing.Point(238, 0)
        Me.LabelFee.Name = "LabelFee"
        Me.LabelFee.Size = New System.Drawing.Size(232, 18)
        Me.LabelFee.TabIndex = 8
        Me.LabelFee.Text = "Afinidad"
        Me.LabelFee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridHistory
        '
        Me.GridHistory.AllowUserToAddRows = False
        Me.GridHistory.AllowUserToDeleteRows = False
        Me.GridHistory.BackgroundColor = System.Drawing.Color.White
        Me.GridHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridColumnSecond})
        Me.GridHistory.Location = New System.Drawing.Point(238, 20)
        Me.GridHistory.Name = "GridHistory"
        Me.GridHistory.ReadOnly = True
        Me.GridHistory.RowHeadersVisible = False
        Me.GridHistory.Size = New System.Drawing.Size(232, 190)
        Me.GridHistory.TabIndex = 9
        Me.GridHistory.Visible = False
        '
        'GridColumnSecond
        '
        Me.GridColumnSecond.DataPropertyName = "afcod"
        Me.GridColumnSecond.HeaderText = "Afinidad"
        Me.GridColumnSecond.Name = "afcod"
        Me.GridColumnSecond.ReadOnly = True
        '
        'LabelAmount
        '
        Me.LabelAmount.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAmount.Location = New System.Drawing.Point(238, 218)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(125, 16)
        Me.LabelAmount.TabIndex = 10
        Me.LabelAmount.Text = "Porcentaje"
        '
        'MiddleFooterBox
        '
        Me.MiddleFooterBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MiddleFooterBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.MiddleFooterBox.Location = New System.Drawing.Point(370, 216)
        Me.MiddleFooterBox.Name = "MiddleFooterBox"
        Me.MiddleFooterBox.ReadOnly = True
        Me.MiddleFooterBox.Size = New System.Drawing.Size(100, 20)
        Me.MiddleFooterBox.TabIndex = 11
        Me.MiddleFooterBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DiscountLabel
        '
        Me.DiscountLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DiscountLabel.Location = New System.Drawing.Point(238, 244)
        Me.DiscountLabel.Name = "DiscountLabel"
        Me.DiscountLabel.Size = New System.Drawing.Size(125, 16)
        Me.DiscountLabel.TabIndex = 12
        Me.DiscountLabel.Text = "Acreditado"
        '
        'DiscountBox
        '
        Me.DiscountBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiscountBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DiscountBox.Location = New System.Drawing.Point(370, 242)
        Me.DiscountBox.Name = "DiscountBox"
        Me.DiscountBox.ReadOnly = True
        Me.DiscountBox.Size = New System.Drawing.Size(100, 20)
        Me.DiscountBox.TabIndex = 13
        Me.DiscountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountLabel
        '
        Me.AmountLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AmountLabel.Location = New System.Drawing.Point(238, 270)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(125, 16)
        Me.AmountLabel.TabIndex = 14
        Me.AmountLabel.Text = "Debitado"
        '
        'AmountBox
        '
        Me.AmountBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AmountBox.Location = New System.Drawing.Point(370, 268)
        Me.AmountBox.Name = "AmountBox"
        Me.AmountBox.ReadOnly = True
        Me.AmountBox.Size = New System.Drawing.Size(100, 20)
        Me.AmountBox.TabIndex = 15
        Me.AmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelPercent
        '
        Me.LabelPercent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPercent.Location = New System.Drawing.Point(476, 0)
        Me.LabelPercent.Name = "LabelPercent"
        Me.LabelPercent.Size = New System.Drawing.Size(232, 18)
        Me.LabelPercent.TabIndex = 16
        Me.LabelPercent.Text = "Débito automático"
        Me.LabelPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridTiers
        '
        Me.GridTiers.AllowUserToAddRows = False
        Me.GridTiers.AllowUserToDeleteRows = False
        Me.GridTiers.BackgroundColor = System.Drawing.Color.White
        Me.GridTiers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTiers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridColumnThird})
        Me.GridTiers.Location = New System.Drawing.Point(476, 20)
        Me.GridTiers.Name = "GridTiers"
        Me.GridTiers.ReadOnly = True
        Me.GridTiers.RowHeadersVisible = False
        Me.GridTiers.Size = New System.Drawing.Size(232, 190)
        Me.GridTiers.TabIndex = 17
        Me.GridTiers.Visible = False
        '
        'GridColumnThird
        '
        Me.GridColumnThird.DataPropertyName = "bancod"
        Me.GridColumnThird.HeaderText = "Banco"
        Me.GridColumnThird.Name = "bancod"
        Me.GridColumnThird.ReadOnly = True
        '
        'LabelTier
        '
        Me.LabelTier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelTier.Location = New System.Drawing.Point(476, 218)
        Me.LabelTier.Name = "LabelTier"
        Me.LabelTier.Size = New System.Drawing.Size(125, 16)
        Me.LabelTier.TabIndex = 18
        Me.LabelTier.Text = "Porcentaje"
        '
        'RightInputBox
        '
        Me.RightInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RightInputBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.RightInputBox.Location = New System.Drawing.Point(608, 216)
        Me.RightInputBox.Name = "RightInputBox"
        Me.RightInputBox.ReadOnly = True
        Me.RightInputBox.Size = New System.Drawing.Size(100, 20)
        Me.RightInputBox.TabIndex = 19
        Me.RightInputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PercentLabel
        '
        Me.PercentLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PercentLabel.Location = New System.Drawing.Point(476, 244)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(125, 16)
        Me.PercentLabel.TabIndex = 20
        Me.PercentLabel.Text = "Acreditado"
        '
        'PercentBox
        '
        Me.PercentBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PercentBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.PercentBox.Location = New System.Drawing.Point(608, 242)
        Me.PercentBox.Name = "PercentBox"
        Me.PercentBox.ReadOnly = True
        Me.PercentBox.Size = New System.Drawing.Size(100, 20)
        Me.PercentBox.TabIndex = 21
        Me.PercentBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ValueLabelD
        '
        Me.ValueLabelD.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ValueLabelD.Location = New System.Drawing.Point(476, 270)
        Me.ValueLabelD.Name = "ValueLabelD"
        Me.ValueLabelD.Size = New System.Drawing.Size(125, 16)
        Me.ValueLabelD.TabIndex = 22
        Me.ValueLabelD.Text = "Debitado"
        '
        'ValueBoxD
        '
        Me.ValueBoxD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ValueBoxD.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ValueBoxD.Location = New System.Drawing.Point(608, 268)
        Me.ValueBoxD.Name = "ValueBoxD"
        Me.ValueBoxD.ReadOnly = True
        Me.ValueBoxD.Size = New System.Drawing.Size(100, 20)
        Me.ValueBoxD.TabIndex = 23
        Me.ValueBoxD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HintPanel
        '
        Me.HintPanel.Location = New System.Drawing.Point(0, 294)
        Me.HintPanel.Name = "HintPanel"
        Me.HintPanel.Size = New System.Drawing.Size(232, 16)
        Me.HintPanel.TabIndex = 24
        Me.HintPanel.Visible = False
        '
        'InputPanel
        '
        Me.InputPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.InputPanel.Controls.Add(Me.UnreconciledCreditLabel)
        Me.InputPanel.Controls.Add(Me.UnreconciledCreditBox)
        Me.InputPanel.Controls.Add(Me.UnreconciledDebitLabel)
        Me.InputPanel.Controls.Add(Me.UnreconciledDebitBox)
        Me.InputPanel.Controls.Add(Me.TotalCommissionsLabel)
        Me.InputPanel.Controls.Add(Me.TotalCommissionsBox)
        Me.InputPanel.Controls.Add(Me.SalaryLabel)
        Me.InputPanel.Controls.Add(Me.SalaryBox)
        Me.InputPanel.Controls.Add(Me.TotalPayLabel)
        Me.InputPanel.Controls.Add(Me.TotalPayBox)
        Me.InputPanel.Controls.Add(Me.CommissionsSumBox)
        Me.InputPanel.Location = New System.Drawing.Point(270, 533)
        Me.InputPanel.Name = "InputPanel"
        Me.InputPanel.Size = New System.Drawing.Size(720, 69)
        Me.InputPanel.TabIndex = 12
        '
        'UnreconciledCreditLabel
        '
        Me.UnreconciledCreditLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.UnreconciledCreditLabel.Location = New System.Drawing.Point(10, 10)
        Me.UnreconciledCreditLabel.Name = "UnreconciledCreditLabel"
        Me.UnreconciledCreditLabel.Size = New System.Drawing.Size(135, 16)
        Me.UnreconciledCreditLabel.TabIndex = 0
        Me.UnreconciledCreditLabel.Text = "Acreditado sin conciliar"
        '
        'UnreconciledCreditBox
        '
        Me.UnreconciledCreditBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnreconciledCreditBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.UnreconciledCreditBox.Location = New System.Drawing.Point(145, 8)
        Me.UnreconciledCreditBox.Name = "UnreconciledCreditBox"
        Me.UnreconciledCreditBox.ReadOnly = True
        Me.UnreconciledCreditBox.Size = New System.Drawing.Size(90, 20)
        Me.UnreconciledCreditBox.TabIndex = 1
        Me.UnreconciledCreditBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UnreconciledDebitLabel
        '
        Me.UnreconciledDebitLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.UnreconciledDebitLabel.Location = New System.Drawing.Point(250, 10)
        Me.UnreconciledDebitLabel.Name = "UnreconciledDebitLabel"
        Me.UnreconciledDebitLabel.Size = New System.Drawing.Size(135, 16)
        Me.UnreconciledDebitLabel.TabIndex = 2
        Me.UnreconciledDebitLabel.Text = "Debitado sin conciliar"
        '
        'UnreconciledDebitBox
        '
        Me.UnreconciledDebitBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnreconciledDebitBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.UnreconciledDebitBox.Location = New System.Drawing.Point(385, 8)
        Me.UnreconciledDebitBox.Name = "UnreconciledDebitBox"
        Me.UnreconciledDebitBox.ReadOnly = True
        Me.UnreconciledDebitBox.Size = New System.Drawing.Size(90, 20)
        Me.UnreconciledDebitBox.TabIndex = 3
        Me.UnreconciledDebitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalCommissionsLabel
        '
        Me.TotalCommissionsLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TotalCommissionsLabel.Location = New System.Drawing.Point(10, 40)
        Me.TotalCommissionsLabel.Name = "TotalCommissionsLabel"
        Me.TotalCommissionsLabel.Size = New System.Drawing.Size(135, 16)
        Me.TotalCommissionsLabel.TabIndex = 4
        Me.TotalCommissionsLabel.Text = "Total comisiones"
        '
        'TotalCommissionsBox
        '
        Me.TotalCommissionsBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCommissionsBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TotalCommissionsBox.Location = New System.Drawing.Point(145, 38)
        Me.TotalCommissionsBox.Name = "TotalCommissionsBox"
        Me.TotalCommissionsBox.ReadOnly = True
        Me.TotalCommissionsBox.Size = New System.Drawing.Size(90, 20)
        Me.TotalCommissionsBox.TabIndex = 5
        Me.TotalCommissionsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SalaryLabel
        '
        Me.SalaryLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SalaryLabel.Location = New System.Drawing.Point(250, 40)
        Me.SalaryLabel.Name = "SalaryLabel"
        Me.SalaryLabel.Size = New System.Drawing.Size(135, 16)
        Me.SalaryLabel.TabIndex = 6
        Me.SalaryLabel.Text = "Sueldo"
        '
        'SalaryBox
        '
        Me.SalaryBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalaryBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.SalaryBox.Location = New System.Drawing.Point(385, 38)
        Me.SalaryBox.Name = "SalaryBox"
        Me.SalaryBox.ReadOnly = True
        Me.SalaryBox.Size = New System.Drawing.Size(90, 20)
        Me.SalaryBox.TabIndex = 7
        Me.SalaryBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalPayLabel
        '
        Me.TotalPayLabel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TotalPayLabel.Location = New System.Drawing.Point(490, 40)
        Me.TotalPayLabel.Name = "TotalPayLabel"
        Me.TotalPayLabel.Size = New System.Drawing.Size(135, 16)
        Me.TotalPayLabel.TabIndex = 8
        Me.TotalPayLabel.Text = "Total a cobrar"
        '
        'TotalPayBox
        '
        Me.TotalPayBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalPayBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TotalPayBox.Location = New System.Drawing.Point(625, 38)
        Me.TotalPayBox.Name = "TotalPayBox"
        Me.TotalPayBox.ReadOnly = True
        Me.TotalPayBox.Size = New System.Drawing.Size(90, 20)
        Me.TotalPayBox.TabIndex = 9
        Me.TotalPayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CommissionsSumBox
        '
        Me.CommissionsSumBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommissionsSumBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CommissionsSumBox.Location = New System.Drawing.Point(625, 8)
        Me.CommissionsSumBox.Name = "CommissionsSumBox"
        Me.CommissionsSumBox.ReadOnly = True
        Me.CommissionsSumBox.Size = New System.Drawing.Size(90, 20)
        Me.CommissionsSumBox.TabIndex = 10
        Me.CommissionsSumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CommissionsSumBox.Visible = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.FooterPanel.Controls.Add(Me.BaseSalaryLabel)
        Me.FooterPanel.Controls.Add(Me.BaseSalaryBox)
        Me.FooterPanel.Controls.Add(Me.EditSalaryButton)
        Me.FooterPanel.Controls.Add(Me.AcceptSalaryButton)
        Me.FooterPanel.Controls.Add(Me.CancelSalaryButton)
        Me.FooterPanel.Location = New System.Drawing.Point(270, 610)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(720, 50)
        Me.FooterPanel.TabIndex = 13
        '
        'BaseSalaryLabel
        '
        Me.BaseSalaryLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseSalaryLabel.Location = New System.Drawing.Point(10, 17)
        Me.BaseSalaryLabel.Name = "BaseSalaryLabel"
        Me.BaseSalaryLabel.Size = New System.Drawing.Size(130, 16)
        Me.BaseSalaryLabel.TabIndex = 0
        Me.BaseSalaryLabel.Text = "Sueldo base"
        '
        'BaseSalaryBox
        '
        Me.BaseSalaryBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseSalaryBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BaseSalaryBox.Location = New System.Drawing.Point(145, 14)
        Me.BaseSalaryBox.Name = "BaseSalaryBox"
        Me.BaseSalaryBox.ReadOnly = True
        Me.BaseSalaryBox.Size = New System.Drawing.Size(100, 20)
        Me.BaseSalaryBox.TabIndex = 1
        Me.BaseSalaryBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EditSalaryButton
        '
        Me.EditSalaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.EditSalaryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditSalaryButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSalaryButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.EditSalaryButton.Location = New System.Drawing.Point(260, 8)
        Me.EditSalaryButton.Name = "EditSalaryButton"
        Me.EditSalaryButton.Size = New System.Drawing.Size(120, 34)
        Me.EditSalaryButton.TabIndex = 2
        Me.EditSalaryButton.Text = "Cambiar"
        Me.EditSalaryButton.UseVisualStyleBackColor = False
        '
        'AcceptSalaryButton
        '
        Me.AcceptSalaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.AcceptSalaryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AcceptSalaryButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptSalaryButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.AcceptSalaryButton.Location = New System.Drawing.Point(390, 8)
        Me.AcceptSalaryButton.Name = "AcceptSalaryButton"
        Me.AcceptSalaryButton.Size = New System.Drawing.Size(120, 34)
        Me.AcceptSalaryButton.TabIndex = 3
        Me.AcceptSalaryButton.Text = "Aceptar"
        Me.AcceptSalaryButton.UseVisualStyleBackColor = False
        Me.AcceptSalaryButton.Visible = False
        '
        'CancelSalaryButton
        '
        Me.CancelSalaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CancelSalaryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CancelSalaryButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelSalaryButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CancelSalaryButton.Location = New System.Drawing.Point(520, 8)
        Me.CancelSalaryButton.Name = "CancelSalaryButton"
        Me.CancelSalaryButton.Size = New System.Drawing.Size(120, 34)
        Me.CancelSalaryButton.TabIndex = 4
        Me.CancelSalaryButton.Text = "Cancelar"
        Me.CancelSalaryButton.UseVisualStyleBackColor = False
        Me.CancelSalaryButton.Visible = False
        '
        'frmCalculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.PanelTop)
        Me.Name = "frmCalculo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cálculo de Comisiones"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelLeft.ResumeLayout(False)
        Me.PanelLeft.PerformLayout()
        Me.OverlayPanel.ResumeLayout(False)
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.DetailOverlayPanel.ResumeLayout(False)
        Me.DetailOverlayPanel.PerformLayout()
        Me.OptionsPanel.ResumeLayout(False)
        Me.PanelButtons.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        Me.ChartPanel.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.GridCommissions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSummary.ResumeLayout(False)
        Me.PanelSummary.PerformLayout()
        CType(Me.GridSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTiers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HintPanel.ResumeLayout(False)
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BaseAmountBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SalaryLabel As System.Windows.Forms.Label
    Friend WithEvents FourthSourceBox As System.Windows.Forms.TextBox
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents FirstTierBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents SalesBox As System.Windows.Forms.TextBox
    Friend WithEvents SalesLabel As System.Windows.Forms.Label
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents BaseSalaryLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayBox As System.Windows.Forms.TextBox
    Friend WithEvents CommissionsSumBox As System.Windows.Forms.TextBox
    Friend WithEvents SalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalCommissionsBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalCommissionsLabel As System.Windows.Forms.Label
    Friend WithEvents UnreconciledDebitBox As System.Windows.Forms.TextBox
    Friend WithEvents UnreconciledDebitLabel As System.Windows.Forms.Label
    Friend WithEvents UnreconciledCreditBox As System.Windows.Forms.TextBox
    Friend WithEvents UnreconciledCreditLabel As System.Windows.Forms.Label
    Friend WithEvents ValueBoxD As System.Windows.Forms.TextBox
    Friend WithEvents ValueLabelD As System.Windows.Forms.Label
    Friend WithEvents PercentBox As System.Windows.Forms.TextBox
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents AmountBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountBox As System.Windows.Forms.TextBox
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents BoxF As System.Windows.Forms.TextBox
    Friend WithEvents LabelF As System.Windows.Forms.Label
    Friend WithEvents BoxE As System.Windows.Forms.TextBox
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents EditSalaryButton As System.Windows.Forms.Button
    Friend WithEvents BaseSalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents CancelSalaryButton As System.Windows.Forms.Button
    Friend WithEvents AcceptSalaryButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ItemColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_manual As System.Windows.Forms.Label
    Friend WithEvents UnusedTextBox As System.Windows.Forms.TextBox
End Class
