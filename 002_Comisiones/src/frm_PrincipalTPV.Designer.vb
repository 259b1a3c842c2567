<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PrincipalTPV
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PrincipalTPV))
        Me.MenuPanel = New System.Windows.Forms.Panel()
        Me.SeparationPanelsPanel = New System.Windows.Forms.Panel()
        Me.MelsaRexPanel = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CommercialNameLabel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TpvPanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HelpTextBox = New System.Windows.Forms.TextBox()
        Me.PercentButton = New System.Windows.Forms.Button()
        Me.ConfigButton = New System.Windows.Forms.Button()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.IntervalButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SeparationH2Panel = New System.Windows.Forms.Panel()
        Me.HelpButton = New BotonAyuda.BotonAyuda()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.SeparationH1Panel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.FlagPictureBox = New System.Windows.Forms.PictureBox()
        Me.MoveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DllLabel = New System.Windows.Forms.Label()
        Me.MenuPanel.SuspendLayout()
        Me.SeparationPanelsPanel.SuspendLayout()
        Me.MelsaRexPanel.SuspendLayout()
        Me.TpvPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SeparationH2Panel.SuspendLayout()
        Me.SeparationH1Panel.SuspendLayout()
        CType(Me.FlagPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuPanel
        '
        Me.MenuPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.MenuPanel.Controls.Add(Me.SeparationPanelsPanel)
        Me.MenuPanel.Controls.Add(Me.Panel1)
        Me.MenuPanel.Location = New System.Drawing.Point(25, 2)
        Me.MenuPanel.Name = "fr_menu"
        Me.MenuPanel.Size = New System.Drawing.Size(831, 593)
        Me.MenuPanel.TabIndex = 3
        '
        'SeparationPanelsPanel
        '
        Me.SeparationPanelsPanel.Controls.Add(Me.MelsaRexPanel)
        Me.SeparationPanelsPanel.Controls.Add(Me.TpvPanel)
        Me.SeparationPanelsPanel.Location = New System.Drawing.Point(0, 599)
        Me.SeparationPanelsPanel.Name = "fr_SeparacionPaneles"
        Me.SeparationPanelsPanel.Size = New System.Drawing.Size(904, 10)
        Me.SeparationPanelsPanel.TabIndex = 2
        '
        'MelsaRexPanel
        '
        Me.MelsaRexPanel.BackColor = System.Drawing.Color.Transparent
        Me.MelsaRexPanel.Controls.Add(Me.Label15)
        Me.MelsaRexPanel.Controls.Add(Me.CommercialNameLabel)
        Me.MelsaRexPanel.Controls.Add(Me.Label17)
        Me.MelsaRexPanel.Controls.Add(Me.Label18)
        Me.MelsaRexPanel.Controls.Add(Me.Label19)
        Me.MelsaRexPanel.Location = New System.Drawing.Point(3, 457)
        Me.MelsaRexPanel.Name = "PanelMelsaRex"
        Me.MelsaRexPanel.Size = New System.Drawing.Size(194, 124)
        Me.MelsaRexPanel.TabIndex = 73
        Me.MelsaRexPanel.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(58, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(133, 26)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "MelsaRex"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CommercialNameLabel
        '
        Me.CommercialNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.CommercialNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic)
        Me.CommercialNameLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CommercialNameLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CommercialNameLabel.Location = New System.Drawing.Point(63, 32)
        Me.CommercialNameLabel.Name = "lblNomComercialGS"
        Me.CommercialNameLabel.Size = New System.Drawing.Size(125, 15)
        Me.CommercialNameLabel.TabIndex = 50
        Me.CommercialNameLabel.Text = "TPV MelsaRex"
        Me.CommercialNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(3, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 20)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = ""
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(3, 78)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(188, 20)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = ""
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(3, 101)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(188, 20)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = ""
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TpvPanel
        '
        Me.TpvPanel.Controls.Add(Me.Label3)
        Me.TpvPanel.Controls.Add(Me.Label1)
        Me.TpvPanel.Controls.Add(Me.Label6)
        Me.TpvPanel.Controls.Add(Me.Label5)
        Me.TpvPanel.Controls.Add(Me.Label2)
        Me.TpvPanel.Location = New System.Drawing.Point(628, 3)
        Me.TpvPanel.Name = "PanelTPV"
        Me.TpvPanel.Size = New System.Drawing.Size(200, 584)
        Me.TpvPanel.TabIndex = 70
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(2, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 26)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "MelsaRex"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(2, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 26)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = ""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(2, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 17)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(2, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(193, 26)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = ""
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(4, 387)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(193, 26)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.HelpTextBox)
        Me.Panel1.Controls.Add(Me.PercentButton)
        Me.Panel1.Controls.Add(Me.ConfigButton)
        Me.Panel1.Controls.Add(Me.CalculateButton)
        Me.Panel1.Controls.Add(Me.IntervalButton)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(893, 471)
        Me.Panel1.TabIndex = 60
        '
        'HelpTextBox
        '
        Me.HelpTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.HelpTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.HelpTextBox.Location = New System.Drawing.Point(132, 426)
        Me.HelpTextBox.Multiline = True
        Me.HelpTextBox.Name = "txtAyuda"
        Me.HelpTextBox.ReadOnly = True
        Me.HelpTextBox.Size = New System.Drawing.Size(563, 32)
        Me.HelpTextBox.TabIndex = 40
        Me.HelpTextBox.Visible = False
        '
        'PercentButton
        '
        Me.PercentButton.BackColor = System.Drawing.Color.White
        Me.PercentButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PercentButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PercentButton.Image = CType(resources.GetObject("cmdXPorcentaje.Image"), System.Drawing.Image)
        Me.PercentButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PercentButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PercentButton.Location = New System.Drawing.Point(11, 213)
        Me.PercentButton.Name = "cmdXPorcentaje"
        Me.PercentButton.Size = New System.Drawing.Size(170, 65)
        Me.PercentButton.TabIndex = 20
        Me.PercentButton.Text = "Por % sobre ventas"
        Me.PercentButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PercentButton.UseVisualStyleBackColor = False
        Me.PercentButton.Visible = False
        '
        'ConfigButton
        '
        Me.ConfigButton.BackColor = System.Drawing.Color.White
        Me.ConfigButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConfigButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ConfigButton.Image = CType(resources.GetObject("cmdConfiguracion.Image"), System.Drawing.Image)
        Me.ConfigButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfigButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ConfigButton.Location = New System.Drawing.Point(11, 293)
        Me.ConfigButton.Name = "cmdConfiguracion"
        Me.ConfigButton.Size = New System.Drawing.Size(170, 65)
        Me.ConfigButton.TabIndex = 30
        Me.ConfigButton.Text = "Por intervalo de ventas"
        Me.ConfigButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ConfigButton.UseVisualStyleBackColor = False
        '
        'CalculateButton
        '
        Me.CalculateButton.BackColor = System.Drawing.Color.White
        Me.CalculateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalculateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CalculateButton.Image = CType(resources.GetObject("cmdCalcular.Image"), System.Drawing.Image)
        Me.CalculateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CalculateButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CalculateButton.Location = New System.Drawing.Point(711, 293)
        Me.CalculateButton.Name = "cmdCalcular"
        Me.CalculateButton.Size = New System.Drawing.Size(170, 65)
        Me.CalculateButton.TabIndex = 35
        Me.CalculateButton.Text = "Calcular"
        Me.CalculateButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CalculateButton.UseVisualStyleBackColor = False
        '
        'IntervalButton
        '
        Me.IntervalButton.BackColor = System.Drawing.Color.White
        Me.IntervalButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IntervalButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.IntervalButton.Image = CType(resources.GetObject("cmdXInt.Image"), System.Drawing.Image)
        Me.IntervalButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IntervalButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.IntervalButton.Location = New System.Drawing.Point(711, 213)
        Me.IntervalButton.Name = "cmdXInt"
        Me.IntervalButton.Size = New System.Drawing.Size(170, 65)
        Me.IntervalButton.TabIndex = 25
        Me.IntervalButton.Text = "Por % sobre rango de Ventas"
        Me.IntervalButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IntervalButton.UseVisualStyleBackColor = False
        Me.IntervalButton.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(304, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(284, 34)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Seleccione un método de cálculo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SeparationH2Panel
        '
        Me.SeparationH2Panel.BackColor = System.Drawing.Color.Black
        Me.SeparationH2Panel.Controls.Add(Me.DllLabel)
        Me.SeparationH2Panel.Controls.Add(Me.HelpButton)
        Me.SeparationH2Panel.Controls.Add(Me.ExitButton)
        Me.SeparationH2Panel.Location = New System.Drawing.Point(0, 713)
        Me.SeparationH2Panel.Name = "SeparacionH2"
        Me.SeparationH2Panel.Size = New System.Drawing.Size(904, 10)
        Me.SeparationH2Panel.TabIndex = 3
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(789, 3)
        Me.HelpButton.Name = "BotonAyuda1"
        Me.HelpButton.Size = New System.Drawing.Size(86, 79)
        Me.HelpButton.TabIndex = 5
        Me.HelpButton.WebAyuda = "/TiendasMoviles/CambioEntradas/AyudaEntradaInsert.htm"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.Yellow
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.ExitButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExitButton.Location = New System.Drawing.Point(6, 4)
        Me.ExitButton.Name = "cmd_Salir"
        Me.ExitButton.Size = New System.Drawing.Size(105, 62)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'SeparationH1Panel
        '
        Me.SeparationH1Panel.BackColor = System.Drawing.Color.Black
        Me.SeparationH1Panel.Controls.Add(Me.TitleLabel)
        Me.SeparationH1Panel.Controls.Add(Me.FlagPictureBox)
        Me.SeparationH1Panel.Location = New System.Drawing.Point(-2, -1)
        Me.SeparationH1Panel.Name = "SeparacionH1"
        Me.SeparationH1Panel.Size = New System.Drawing.Size(904, 10)
        Me.SeparationH1Panel.TabIndex = 1
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TitleLabel.Location = New System.Drawing.Point(54, 114)
        Me.TitleLabel.Name = "lblTitulo"
        Me.TitleLabel.Size = New System.Drawing.Size(97, 16)
        Me.TitleLabel.TabIndex = 45
        Me.TitleLabel.Text = "MelsaRex TPV"
        '
        'FlagPictureBox
        '
        Me.FlagPictureBox.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.FlagPictureBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FlagPictureBox.Location = New System.Drawing.Point(4, 3)
        Me.FlagPictureBox.Name = "Bandera"
        Me.FlagPictureBox.Size = New System.Drawing.Size(48, 46)
        Me.FlagPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FlagPictureBox.TabIndex = 7
        Me.FlagPictureBox.TabStop = False
        '
        'MoveTimer
        '
        Me.MoveTimer.Interval = 1
        '
        'DllLabel
        '
        Me.DllLabel.AutoSize = True
        Me.DllLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.DllLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DllLabel.Location = New System.Drawing.Point(3, 13)
        Me.DllLabel.Name = "lblDll"
        Me.DllLabel.Size = New System.Drawing.Size(44, 17)
        Me.DllLabel.TabIndex = 23
        Me.DllLabel.Text = "lblDll"
        Me.DllLabel.Visible = False
        '
        'frm_PrincipalTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 777)
        Me.Controls.Add(Me.MenuPanel)
        Me.Controls.Add(Me.SeparationH2Panel)
        Me.Controls.Add(Me.SeparationH1Panel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_PrincipalTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "MelsaRex TPV"
        Me.MenuPanel.ResumeLayout(False)
        Me.SeparationPanelsPanel.ResumeLayout(False)
        Me.MelsaRexPanel.ResumeLayout(False)
        Me.TpvPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SeparationH2Panel.ResumeLayout(False)
        Me.SeparationH2Panel.PerformLayout()
        Me.SeparationH1Panel.ResumeLayout(False)
        Me.SeparationH1Panel.PerformLayout()
        CType(Me.FlagPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuPanel As System.Windows.Forms.Panel
    Friend WithEvents TpvPanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SeparationH2Panel As System.Windows.Forms.Panel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SeparationH1Panel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents FlagPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HelpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PercentButton As System.Windows.Forms.Button
    Friend WithEvents ConfigButton As System.Windows.Forms.Button
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Friend WithEvents IntervalButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MoveTimer As System.Windows.Forms.Timer
    Friend WithEvents MelsaRexPanel As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CommercialNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SeparationPanelsPanel As System.Windows.Forms.Panel
    Friend Shadows WithEvents HelpButton As BotonAyuda.BotonAyuda
    Friend WithEvents DllLabel As System.Windows.Forms.Label

End Class
