Partial Class frmCalculo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LabelEmployee = New System.Windows.Forms.Label()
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
        Me.CreditNotesCheckBox = New System.Windows.Forms.CheckBox()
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
        Me.CalculatingPanel = New System.Windows.Forms.Panel()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.LoadProgress = New System.Windows.Forms.ProgressBar()
        Me.ChartPanel = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.GridCommissions = New System.Windows.Forms.DataGridView()
        Me.PanelSummary = New System.Windows.Forms.Panel()
        Me.LabelCardDiscount = New System.Windows.Forms.Label()
        Me.GridCardDiscount = New System.Windows.Forms.DataGridView()
        Me.CardCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelCardPercent = New System.Windows.Forms.Label()
        Me.CardPercentBox = New System.Windows.Forms.TextBox()
        Me.LabelCardCredited = New System.Windows.Forms.Label()
        Me.CardCreditedBox = New System.Windows.Forms.TextBox()
        Me.LabelCardDebited = New System.Windows.Forms.Label()
        Me.CardDebitedBox = New System.Windows.Forms.TextBox()
        Me.LabelAffinity = New System.Windows.Forms.Label()
        Me.GridAffinity = New System.Windows.Forms.DataGridView()
        Me.AffinityCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelAffinityPercent = New System.Windows.Forms.Label()
        Me.AffinityPercentBox = New System.Windows.Forms.TextBox()
        Me.LabelAffinityCredited = New System.Windows.Forms.Label()
        Me.AffinityCreditedBox = New System.Windows.Forms.TextBox()
        Me.LabelAffinityDebited = New System.Windows.Forms.Label()
        Me.AffinityDebitedBox = New System.Windows.Forms.TextBox()
        Me.LabelAutoDebit = New System.Windows.Forms.Label()
        Me.GridAutoDebit = New System.Windows.Forms.DataGridView()
        Me.BankCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelAutoDebitPercent = New System.Windows.Forms.Label()
        Me.AutoDebitPercentBox = New System.Windows.Forms.TextBox()
        Me.LabelAutoDebitCredited = New System.Windows.Forms.Label()
        Me.AutoDebitCreditedBox = New System.Windows.Forms.TextBox()
        Me.LabelAutoDebitDebited = New System.Windows.Forms.Label()
        Me.AutoDebitDebitedBox = New System.Windows.Forms.TextBox()
        Me.HintPanel = New System.Windows.Forms.Panel()
        Me.TotalsPanel = New System.Windows.Forms.Panel()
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
        Me.CalculatingPanel.SuspendLayout()
        Me.ChartPanel.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.GridCommissions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSummary.SuspendLayout()
        CType(Me.GridCardDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAffinity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAutoDebit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HintPanel.SuspendLayout()
        Me.TotalsPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.TitleLabel)
        Me.PanelTop.Controls.Add(Me.LabelEmployee)
        Me.PanelTop.Controls.Add(Me.lbl_manual)
        Me.PanelTop.Controls.Add(Me.PanelLeft)
        Me.PanelTop.Controls.Add(Me.DetailPanel)
        Me.PanelTop.Controls.Add(Me.DetailOverlayPanel)
        Me.PanelTop.Controls.Add(Me.OptionsPanel)
        Me.PanelTop.Controls.Add(Me.PanelButtons)
        Me.PanelTop.Controls.Add(Me.CalculateButton)
        Me.PanelTop.Controls.Add(Me.PrintButton)
        Me.PanelTop.Controls.Add(Me.CalculatingPanel)
        Me.PanelTop.Controls.Add(Me.ChartPanel)
        Me.PanelTop.Controls.Add(Me.TotalsPanel)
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
        'LabelEmployee
        '
        Me.LabelEmployee.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmployee.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelEmployee.Location = New System.Drawing.Point(72, 40)
        Me.LabelEmployee.Name = "LabelEmployee"
        Me.LabelEmployee.Size = New System.Drawing.Size(500, 20)
        Me.LabelEmployee.TabIndex = 1
        Me.LabelEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PanelLeft.Controls.Add(Me.CreditNotesCheckBox)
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
        'CreditNotesCheckBox
        '
        Me.CreditNotesCheckBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditNotesCheckBox.Location = New System.Drawing.Point(12, 438)
        Me.CreditNotesCheckBox.Name = "CreditNotesCheckBox"
        Me.CreditNotesCheckBox.Size = New System.Drawing.Size(226, 20)
        Me.CreditNotesCheckBox.TabIndex = 7
        Me.CreditNotesCheckBox.Text = "Incluir abonos"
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
        'CalculatingPanel
        '
        Me.CalculatingPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.CalculatingPanel.Controls.Add(Me.ProgressLabel)
        Me.CalculatingPanel.Controls.Add(Me.LoadProgress)
        Me.CalculatingPanel.Location = New System.Drawing.Point(10, 610)
        Me.CalculatingPanel.Name = "CalculatingPanel"
        Me.CalculatingPanel.Size = New System.Drawing.Size(250, 50)
        Me.CalculatingPanel.TabIndex = 10
        Me.CalculatingPanel.Visible = False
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
        Me.PanelSummary.Controls.Add(Me.LabelCardDiscount)
        Me.PanelSummary.Controls.Add(Me.GridCardDiscount)
        Me.PanelSummary.Controls.Add(Me.LabelCardPercent)
        Me.PanelSummary.Controls.Add(Me.CardPercentBox)
        Me.PanelSummary.Controls.Add(Me.LabelCardCredited)
        Me.PanelSummary.Controls.Add(Me.CardCreditedBox)
        Me.PanelSummary.Controls.Add(Me.LabelCardDebited)
        Me.PanelSummary.Controls.Add(Me.CardDebitedBox)
        Me.PanelSummary.Controls.Add(Me.LabelAffinity)
        Me.PanelSummary.Controls.Add(Me.GridAffinity)
        Me.PanelSummary.Controls.Add(Me.LabelAffinityPercent)
        Me.PanelSummary.Controls.Add(Me.AffinityPercentBox)
        Me.PanelSummary.Controls.Add(Me.LabelAffinityCredited)
        Me.PanelSummary.Controls.Add(Me.AffinityCreditedBox)
        Me.PanelSummary.Controls.Add(Me.LabelAffinityDebited)
        Me.PanelSummary.Controls.Add(Me.AffinityDebitedBox)
        Me.PanelSummary.Controls.Add(Me.LabelAutoDebit)
        Me.PanelSummary.Controls.Add(Me.GridAutoDebit)
        Me.PanelSummary.Controls.Add(Me.LabelAutoDebitPercent)
        Me.PanelSummary.Controls.Add(Me.AutoDebitPercentBox)
        Me.PanelSummary.Controls.Add(Me.LabelAutoDebitCredited)
        Me.PanelSummary.Controls.Add(Me.AutoDebitCreditedBox)
        Me.PanelSummary.Controls.Add(Me.LabelAutoDebitDebited)
        Me.PanelSummary.Controls.Add(Me.AutoDebitDebitedBox)
        Me.PanelSummary.Controls.Add(Me.HintPanel)
        Me.PanelSummary.Location = New System.Drawing.Point(5, 140)
        Me.PanelSummary.Name = "PanelSummary"
        Me.PanelSummary.Size = New System.Drawing.Size(710, 310)
        Me.PanelSummary.TabIndex = 1
        '
        'LabelCardDiscount
        '
        Me.LabelCardDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCardDiscount.Location = New System.Drawing.Point(0, 0)
        Me.LabelCardDiscount.Name = "LabelCardDiscount"
        Me.LabelCardDiscount.Size = New System.Drawing.Size(232, 18)
        Me.LabelCardDiscount.TabIndex = 0
        Me.LabelCardDiscount.Text = "Descuento con tarjeta"
        Me.LabelCardDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridCardDiscount
        '
        Me.GridCardDiscount.AllowUserToAddRows = False
        Me.GridCardDiscount.AllowUserToDeleteRows = False
        Me.GridCardDiscount.BackgroundColor = System.Drawing.Color.White
        Me.GridCardDiscount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCardDiscount.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CardCodeColumn})
        Me.GridCardDiscount.Location = New System.Drawing.Point(0, 20)
        Me.GridCardDiscount.Name = "GridCardDiscount"
        Me.GridCardDiscount.ReadOnly = True
        Me.GridCardDiscount.RowHeadersVisible = False
        Me.GridCardDiscount.Size = New System.Drawing.Size(232, 190)
        Me.GridCardDiscount.TabIndex = 1
        Me.GridCardDiscount.Visible = False
        '
        'CardCodeColumn
        '
        Me.CardCodeColumn.DataPropertyName = "tjcod"
        Me.CardCodeColumn.HeaderText = "Tarjeta"
        Me.CardCodeColumn.Name = "tjcod"
        Me.CardCodeColumn.ReadOnly = True
        '
        'LabelCardPercent
        '
        Me.LabelCardPercent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelCardPercent.Location = New System.Drawing.Point(0, 218)
        Me.LabelCardPercent.Name = "LabelCardPercent"
        Me.LabelCardPercent.Size = New System.Drawing.Size(125, 16)
        Me.LabelCardPercent.TabIndex = 2
        Me.LabelCardPercent.Text = "Porcentaje"
        '
        'CardPercentBox
        '
        Me.CardPercentBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardPercentBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CardPercentBox.Location = New System.Drawing.Point(132, 216)
        Me.CardPercentBox.Name = "CardPercentBox"
        Me.CardPercentBox.ReadOnly = True
        Me.CardPercentBox.Size = New System.Drawing.Size(100, 20)
        Me.CardPercentBox.TabIndex = 3
        Me.CardPercentBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCardCredited
        '
        Me.LabelCardCredited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelCardCredited.Location = New System.Drawing.Point(0, 244)
        Me.LabelCardCredited.Name = "LabelCardCredited"
        Me.LabelCardCredited.Size = New System.Drawing.Size(125, 16)
        Me.LabelCardCredited.TabIndex = 4
        Me.LabelCardCredited.Text = "Acreditado"
        '
        'CardCreditedBox
        '
        Me.CardCreditedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardCreditedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CardCreditedBox.Location = New System.Drawing.Point(132, 242)
        Me.CardCreditedBox.Name = "CardCreditedBox"
        Me.CardCreditedBox.ReadOnly = True
        Me.CardCreditedBox.Size = New System.Drawing.Size(100, 20)
        Me.CardCreditedBox.TabIndex = 5
        Me.CardCreditedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCardDebited
        '
        Me.LabelCardDebited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelCardDebited.Location = New System.Drawing.Point(0, 270)
        Me.LabelCardDebited.Name = "LabelCardDebited"
        Me.LabelCardDebited.Size = New System.Drawing.Size(125, 16)
        Me.LabelCardDebited.TabIndex = 6
        Me.LabelCardDebited.Text = "Debitado"
        '
        'CardDebitedBox
        '
        Me.CardDebitedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardDebitedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.CardDebitedBox.Location = New System.Drawing.Point(132, 268)
        Me.CardDebitedBox.Name = "CardDebitedBox"
        Me.CardDebitedBox.ReadOnly = True
        Me.CardDebitedBox.Size = New System.Drawing.Size(100, 20)
        Me.CardDebitedBox.TabIndex = 7
        Me.CardDebitedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAffinity
        '
        Me.LabelAffinity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAffinity.Location = New System.Drawing.Point(238, 0)
        Me.LabelAffinity.Name = "LabelAffinity"
        Me.LabelAffinity.Size = New System.Drawing.Size(232, 18)
        Me.LabelAffinity.TabIndex = 8
        Me.LabelAffinity.Text = "Afinidad"
        Me.LabelAffinity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridAffinity
        '
        Me.GridAffinity.AllowUserToAddRows = False
        Me.GridAffinity.AllowUserToDeleteRows = False
        Me.GridAffinity.BackgroundColor = System.Drawing.Color.White
        Me.GridAffinity.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAffinity.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AffinityCodeColumn})
        Me.GridAffinity.Location = New System.Drawing.Point(238, 20)
        Me.GridAffinity.Name = "GridAffinity"
        Me.GridAffinity.ReadOnly = True
        Me.GridAffinity.RowHeadersVisible = False
        Me.GridAffinity.Size = New System.Drawing.Size(232, 190)
        Me.GridAffinity.TabIndex = 9
        Me.GridAffinity.Visible = False
        '
        'AffinityCodeColumn
        '
        Me.AffinityCodeColumn.DataPropertyName = "afcod"
        Me.AffinityCodeColumn.HeaderText = "Afinidad"
        Me.AffinityCodeColumn.Name = "afcod"
        Me.AffinityCodeColumn.ReadOnly = True
        '
        'LabelAffinityPercent
        '
        Me.LabelAffinityPercent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAffinityPercent.Location = New System.Drawing.Point(238, 218)
        Me.LabelAffinityPercent.Name = "LabelAffinityPercent"
        Me.LabelAffinityPercent.Size = New System.Drawing.Size(125, 16)
        Me.LabelAffinityPercent.TabIndex = 10
        Me.LabelAffinityPercent.Text = "Porcentaje"
        '
        'AffinityPercentBox
        '
        Me.AffinityPercentBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AffinityPercentBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AffinityPercentBox.Location = New System.Drawing.Point(370, 216)
        Me.AffinityPercentBox.Name = "AffinityPercentBox"
        Me.AffinityPercentBox.ReadOnly = True
        Me.AffinityPercentBox.Size = New System.Drawing.Size(100, 20)
        Me.AffinityPercentBox.TabIndex = 11
        Me.AffinityPercentBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAffinityCredited
        '
        Me.LabelAffinityCredited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAffinityCredited.Location = New System.Drawing.Point(238, 244)
        Me.LabelAffinityCredited.Name = "LabelAffinityCredited"
        Me.LabelAffinityCredited.Size = New System.Drawing.Size(125, 16)
        Me.LabelAffinityCredited.TabIndex = 12
        Me.LabelAffinityCredited.Text = "Acreditado"
        '
        'AffinityCreditedBox
        '
        Me.AffinityCreditedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AffinityCreditedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AffinityCreditedBox.Location = New System.Drawing.Point(370, 242)
        Me.AffinityCreditedBox.Name = "AffinityCreditedBox"
        Me.AffinityCreditedBox.ReadOnly = True
        Me.AffinityCreditedBox.Size = New System.Drawing.Size(100, 20)
        Me.AffinityCreditedBox.TabIndex = 13
        Me.AffinityCreditedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAffinityDebited
        '
        Me.LabelAffinityDebited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAffinityDebited.Location = New System.Drawing.Point(238, 270)
        Me.LabelAffinityDebited.Name = "LabelAffinityDebited"
        Me.LabelAffinityDebited.Size = New System.Drawing.Size(125, 16)
        Me.LabelAffinityDebited.TabIndex = 14
        Me.LabelAffinityDebited.Text = "Debitado"
        '
        'AffinityDebitedBox
        '
        Me.AffinityDebitedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AffinityDebitedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AffinityDebitedBox.Location = New System.Drawing.Point(370, 268)
        Me.AffinityDebitedBox.Name = "AffinityDebitedBox"
        Me.AffinityDebitedBox.ReadOnly = True
        Me.AffinityDebitedBox.Size = New System.Drawing.Size(100, 20)
        Me.AffinityDebitedBox.TabIndex = 15
        Me.AffinityDebitedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAutoDebit
        '
        Me.LabelAutoDebit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAutoDebit.Location = New System.Drawing.Point(476, 0)
        Me.LabelAutoDebit.Name = "LabelAutoDebit"
        Me.LabelAutoDebit.Size = New System.Drawing.Size(232, 18)
        Me.LabelAutoDebit.TabIndex = 16
        Me.LabelAutoDebit.Text = "Débito automático"
        Me.LabelAutoDebit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridAutoDebit
        '
        Me.GridAutoDebit.AllowUserToAddRows = False
        Me.GridAutoDebit.AllowUserToDeleteRows = False
        Me.GridAutoDebit.BackgroundColor = System.Drawing.Color.White
        Me.GridAutoDebit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAutoDebit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BankCodeColumn})
        Me.GridAutoDebit.Location = New System.Drawing.Point(476, 20)
        Me.GridAutoDebit.Name = "GridAutoDebit"
        Me.GridAutoDebit.ReadOnly = True
        Me.GridAutoDebit.RowHeadersVisible = False
        Me.GridAutoDebit.Size = New System.Drawing.Size(232, 190)
        Me.GridAutoDebit.TabIndex = 17
        Me.GridAutoDebit.Visible = False
        '
        'BankCodeColumn
        '
        Me.BankCodeColumn.DataPropertyName = "bancod"
        Me.BankCodeColumn.HeaderText = "Banco"
        Me.BankCodeColumn.Name = "bancod"
        Me.BankCodeColumn.ReadOnly = True
        '
        'LabelAutoDebitPercent
        '
        Me.LabelAutoDebitPercent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAutoDebitPercent.Location = New System.Drawing.Point(476, 218)
        Me.LabelAutoDebitPercent.Name = "LabelAutoDebitPercent"
        Me.LabelAutoDebitPercent.Size = New System.Drawing.Size(125, 16)
        Me.LabelAutoDebitPercent.TabIndex = 18
        Me.LabelAutoDebitPercent.Text = "Porcentaje"
        '
        'AutoDebitPercentBox
        '
        Me.AutoDebitPercentBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutoDebitPercentBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AutoDebitPercentBox.Location = New System.Drawing.Point(608, 216)
        Me.AutoDebitPercentBox.Name = "AutoDebitPercentBox"
        Me.AutoDebitPercentBox.ReadOnly = True
        Me.AutoDebitPercentBox.Size = New System.Drawing.Size(100, 20)
        Me.AutoDebitPercentBox.TabIndex = 19
        Me.AutoDebitPercentBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAutoDebitCredited
        '
        Me.LabelAutoDebitCredited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAutoDebitCredited.Location = New System.Drawing.Point(476, 244)
        Me.LabelAutoDebitCredited.Name = "LabelAutoDebitCredited"
        Me.LabelAutoDebitCredited.Size = New System.Drawing.Size(125, 16)
        Me.LabelAutoDebitCredited.TabIndex = 20
        Me.LabelAutoDebitCredited.Text = "Acreditado"
        '
        'AutoDebitCreditedBox
        '
        Me.AutoDebitCreditedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutoDebitCreditedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AutoDebitCreditedBox.Location = New System.Drawing.Point(608, 242)
        Me.AutoDebitCreditedBox.Name = "AutoDebitCreditedBox"
        Me.AutoDebitCreditedBox.ReadOnly = True
        Me.AutoDebitCreditedBox.Size = New System.Drawing.Size(100, 20)
        Me.AutoDebitCreditedBox.TabIndex = 21
        Me.AutoDebitCreditedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAutoDebitDebited
        '
        Me.LabelAutoDebitDebited.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelAutoDebitDebited.Location = New System.Drawing.Point(476, 270)
        Me.LabelAutoDebitDebited.Name = "LabelAutoDebitDebited"
        Me.LabelAutoDebitDebited.Size = New System.Drawing.Size(125, 16)
        Me.LabelAutoDebitDebited.TabIndex = 22
        Me.LabelAutoDebitDebited.Text = "Debitado"
        '
        'AutoDebitDebitedBox
        '
        Me.AutoDebitDebitedBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutoDebitDebitedBox.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.AutoDebitDebitedBox.Location = New System.Drawing.Point(608, 268)
        Me.AutoDebitDebitedBox.Name = "AutoDebitDebitedBox"
        Me.AutoDebitDebitedBox.ReadOnly = True
        Me.AutoDebitDebitedBox.Size = New System.Drawing.Size(100, 20)
        Me.AutoDebitDebitedBox.TabIndex = 23
        Me.AutoDebitDebitedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HintPanel
        '
        Me.HintPanel.Location = New System.Drawing.Point(0, 294)
        Me.HintPanel.Name = "HintPanel"
        Me.HintPanel.Size = New System.Drawing.Size(232, 16)
        Me.HintPanel.TabIndex = 24
        Me.HintPanel.Visible = False
        '
        'TotalsPanel
        '
        Me.TotalsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.TotalsPanel.Controls.Add(Me.UnreconciledCreditLabel)
        Me.TotalsPanel.Controls.Add(Me.UnreconciledCreditBox)
        Me.TotalsPanel.Controls.Add(Me.UnreconciledDebitLabel)
        Me.TotalsPanel.Controls.Add(Me.UnreconciledDebitBox)
        Me.TotalsPanel.Controls.Add(Me.TotalCommissionsLabel)
        Me.TotalsPanel.Controls.Add(Me.TotalCommissionsBox)
        Me.TotalsPanel.Controls.Add(Me.SalaryLabel)
        Me.TotalsPanel.Controls.Add(Me.SalaryBox)
        Me.TotalsPanel.Controls.Add(Me.TotalPayLabel)
        Me.TotalsPanel.Controls.Add(Me.TotalPayBox)
        Me.TotalsPanel.Controls.Add(Me.CommissionsSumBox)
        Me.TotalsPanel.Location = New System.Drawing.Point(270, 533)
        Me.TotalsPanel.Name = "TotalsPanel"
        Me.TotalsPanel.Size = New System.Drawing.Size(720, 69)
        Me.TotalsPanel.TabIndex = 12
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
        Me.CalculatingPanel.ResumeLayout(False)
        Me.ChartPanel.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.GridCommissions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSummary.ResumeLayout(False)
        Me.PanelSummary.PerformLayout()
        CType(Me.GridCardDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAffinity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAutoDebit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HintPanel.ResumeLayout(False)
        Me.TotalsPanel.ResumeLayout(False)
        Me.TotalsPanel.PerformLayout()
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
    Friend WithEvents TotalsPanel As System.Windows.Forms.Panel
    Friend WithEvents BaseSalaryLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayBox As System.Windows.Forms.TextBox
    Friend WithEvents CommissionsSumBox As System.Windows.Forms.TextBox
    Friend WithEvents SalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayLabel As System.Windows.Forms.Label
    Friend WithEvents CalculatingPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalCommissionsBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalCommissionsLabel As System.Windows.Forms.Label
    Friend WithEvents UnreconciledDebitBox As System.Windows.Forms.TextBox
    Friend WithEvents UnreconciledDebitLabel As System.Windows.Forms.Label
    Friend WithEvents UnreconciledCreditBox As System.Windows.Forms.TextBox
    Friend WithEvents UnreconciledCreditLabel As System.Windows.Forms.Label
    Friend WithEvents AutoDebitDebitedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAutoDebitDebited As System.Windows.Forms.Label
    Friend WithEvents AutoDebitCreditedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAutoDebitCredited As System.Windows.Forms.Label
    Friend WithEvents AffinityDebitedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAffinityDebited As System.Windows.Forms.Label
    Friend WithEvents AffinityCreditedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAffinityCredited As System.Windows.Forms.Label
    Friend WithEvents CardDebitedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelCardDebited As System.Windows.Forms.Label
    Friend WithEvents CardCreditedBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelCardCredited As System.Windows.Forms.Label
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
