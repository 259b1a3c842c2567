''' <summary>
''' Aviso que confirma un movimiento de stock antes de grabarlo. En los movimientos del consumo
''' interno a la clínica (7, 8 y 9) pide el código del empleado responsable.
''' </summary>
Public Class frmAviso
    Public codempleado As Long = -1

    Public Sub New(ByVal tipo As Integer, ByVal texto As String, ByVal producto As String, ByVal cantidad As Double, ByVal cantidadCI As Double, ByVal pos As Point, ByVal tamaño As Size)
        InitializeComponent()
        objColorear.ColorearFormulario(Me)
        Me.Location = pos
        Me.Size = tamaño
        lblTexto.Text = texto
        lblProducto.Text = producto
        lblCantidad.Text = cantidad.ToString
        lblCantidadCI.Text = cantidadCI.ToString
        lblCantidadCI.Visible = (tipo = 1 Or tipo = 4)
        Label2.Visible = (tipo = 1 Or tipo = 4)
        txtEmpleado.Visible = (tipo = 7 Or tipo = 8 Or tipo = 9)
        Label3.Visible = (tipo = 7 Or tipo = 8 Or tipo = 9)
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If txtEmpleado.Visible Then codempleado = CLng(Val(txtEmpleado.Text))
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
