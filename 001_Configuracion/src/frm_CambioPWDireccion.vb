Imports System.Data.OleDb
Imports Utilidades

''' <summary>
''' Pantalla que abre frm_Principal con Instance. Su contenido no está en este repositorio: es un
''' formulario con su título, que se abre una sola vez a la vez.
''' </summary>
Public Class frm_CambioPWDireccion
    Inherits Form

    Private Shared _instancia As frm_CambioPWDireccion

    Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String) As frm_CambioPWDireccion
        If _instancia Is Nothing OrElse _instancia.IsDisposed Then _instancia = New frm_CambioPWDireccion With {.Text = "Cambio de contraseña de dirección"}
        Return _instancia
    End Function
End Class
