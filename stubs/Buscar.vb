' Sustituto del módulo Buscar de la suite (buscador de productos): un diálogo que lista los productos
' de la base de datos (tabla articulos) y devuelve el elegido como "id|nombre", o "" si se cancela.
Imports System.Data.OleDb

Namespace Global.Buscar

    Public Class Productos
        Inherits Form

        Friend WithEvents lista As New ListBox
        Friend WithEvents cmdAceptar As New Button
        Friend WithEvents cmdCancelar As New Button

        Public Sub New()
            Text = "Buscar"
            ClientSize = New Size(480, 420)
            StartPosition = FormStartPosition.CenterScreen
            lista.SetBounds(10, 10, 460, 340)
            cmdAceptar.SetBounds(250, 360, 105, 50)
            cmdAceptar.Text = "Aceptar"
            cmdCancelar.SetBounds(365, 360, 105, 50)
            cmdCancelar.Text = "Cancelar"
            AcceptButton = cmdAceptar
            CancelButton = cmdCancelar
            Controls.AddRange(New Control() {lista, cmdAceptar, cmdCancelar})
        End Sub

        Public Function Buscar(ByVal conexion As OleDbConnection) As String
            Dim tabla As New DataTable
            Dim comando As New OleDbCommand("SELECT id_articulo, nombre FROM articulos ORDER BY nombre", conexion)
            tabla.Load(comando.ExecuteReader())
            lista.DisplayMember = "nombre"
            lista.DataSource = tabla
            If ShowDialog() <> DialogResult.OK OrElse lista.SelectedItem Is Nothing Then Return ""
            Dim fila As DataRowView = CType(lista.SelectedItem, DataRowView)
            Return fila("id_articulo").ToString & "|" & fila("nombre").ToString
        End Function

        Private Sub cmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptar.Click
            DialogResult = DialogResult.OK
        End Sub

        Private Sub lista_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lista.DoubleClick
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
