''' <summary>
''' Aviso que pide confirmación antes de comenzar un inventario.
''' </summary>
Public Class frmAvisoInventario

    Public Sub New()
        InitializeComponent()
        objColorear.ColorearFormulario(Me)
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
