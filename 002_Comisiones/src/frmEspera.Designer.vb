<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEspera
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._lblTitulo = New System.Windows.Forms.Label()
        Me._progreso = New System.Windows.Forms.ProgressBar()
        Me._tmrEspera = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._lblTitulo)
        Me.Panel1.Controls.Add(Me._progreso)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(370, 42)
        Me.Panel1.TabIndex = 0
        '
        '_lblTitulo
        '
        Me._lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me._lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me._lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._lblTitulo.Location = New System.Drawing.Point(88, 4)
        Me._lblTitulo.Name = "Label1"
        Me._lblTitulo.Size = New System.Drawing.Size(186, 12)
        Me._lblTitulo.TabIndex = 2
        Me._lblTitulo.Text = "Espere por favor mientras se copian los datos"
        Me._lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_progreso
        '
        Me._progreso.Location = New System.Drawing.Point(22, 19)
        Me._progreso.Name = "progreso"
        Me._progreso.Size = New System.Drawing.Size(333, 15)
        Me._progreso.TabIndex = 1
        '
        '_tmrEspera
        '
        Me._tmrEspera.Enabled = True
        Me._tmrEspera.Interval = 25
        '
        'frmEspera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 40)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEspera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEspera"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _progreso As System.Windows.Forms.ProgressBar
    Friend WithEvents _tmrEspera As System.Windows.Forms.Timer
    Friend WithEvents _lblTitulo As System.Windows.Forms.Label
End Class
