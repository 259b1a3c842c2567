<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionEmpleados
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
        Me.SeparationH1Panel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.panelEmpleados = New PanelTactil.PanelTactil()
        Me.SeparationH2Panel = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.SeparationH1Panel.SuspendLayout()
        Me.SeparationH2Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SeparationH1Panel
        '
        Me.SeparationH1Panel.BackColor = System.Drawing.Color.Black
        Me.SeparationH1Panel.Controls.Add(Me.TitleLabel)
        Me.SeparationH1Panel.Location = New System.Drawing.Point(0, 0)
        Me.SeparationH1Panel.Name = "SeparacionH1"
        Me.SeparationH1Panel.Size = New System.Drawing.Size(800, 50)
        Me.SeparationH1Panel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.Name = "lblTitulo"
        Me.TitleLabel.Size = New System.Drawing.Size(776, 26)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Seleccione un empleado"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelEmpleados
        '
        Me.panelEmpleados.ColorActivado = True
        Me.panelEmpleados.ColorFondoPanel = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.panelEmpleados.ColorVisible = True
        Me.panelEmpleados.FlechaDerVisible = True
        Me.panelEmpleados.FlechaIzqVisible = True
        Me.panelEmpleados.Location = New System.Drawing.Point(12, 62)
        Me.panelEmpleados.MovimientoActivado = True
        Me.panelEmpleados.MovimientoVisible = True
        Me.panelEmpleados.Name = "panelEmpleados"
        Me.panelEmpleados.NumColumnasPanelInterno = 4
        Me.panelEmpleados.NumFilasPanelInterno = 4
        Me.panelEmpleados.Size = New System.Drawing.Size(776, 400)
        Me.panelEmpleados.TabIndex = 1
        '
        'SeparationH2Panel
        '
        Me.SeparationH2Panel.BackColor = System.Drawing.Color.Black
        Me.SeparationH2Panel.Controls.Add(Me.cmdCancelar)
        Me.SeparationH2Panel.Location = New System.Drawing.Point(0, 474)
        Me.SeparationH2Panel.Name = "SeparacionH2"
        Me.SeparationH2Panel.Size = New System.Drawing.Size(800, 76)
        Me.SeparationH2Panel.TabIndex = 2
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.Yellow
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cmdCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancelar.Location = New System.Drawing.Point(683, 7)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(105, 62)
        Me.cmdCancelar.TabIndex = 0
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'frmSeleccionEmpleados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.SeparationH1Panel)
        Me.Controls.Add(Me.panelEmpleados)
        Me.Controls.Add(Me.SeparationH2Panel)
        Me.Name = "frmSeleccionEmpleados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccione un empleado"
        Me.SeparationH1Panel.ResumeLayout(False)
        Me.SeparationH2Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SeparationH1Panel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents panelEmpleados As PanelTactil.PanelTactil
    Friend WithEvents SeparationH2Panel As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
End Class
