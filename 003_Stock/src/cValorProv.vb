''' <summary>
''' Datos de un proveedor que guarda su botón del panel táctil.
''' </summary>
Public Class cValorProv
    Public codigo_proveedor As String
    Public nombre As String
    Public nombrefiscal As String
    Public direccion As String
    Public telefono As String

    Public Sub New(ByVal codigo As String, ByVal nombre As String, ByVal nombrefiscal As String, ByVal direccion As String, ByVal telefono As String)
        codigo_proveedor = codigo
        Me.nombre = nombre
        Me.nombrefiscal = nombrefiscal
        Me.direccion = direccion
        Me.telefono = telefono
    End Sub
End Class

''' <summary>
''' Datos de una sección que guarda su botón del panel táctil.
''' </summary>
Public Class cValorSecc
    Public codigo_seccion As String
    Public nombre As String
    Public nombrefiscal As String
    Public direccion As String
    Public telefono As String

    Public Sub New(ByVal codigo As String, ByVal nombre As String, ByVal nombrefiscal As String, ByVal direccion As String, ByVal telefono As String)
        codigo_seccion = codigo
        Me.nombre = nombre
        Me.nombrefiscal = nombrefiscal
        Me.direccion = direccion
        Me.telefono = telefono
    End Sub
End Class
