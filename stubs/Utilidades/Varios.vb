' Sustitutos de clases pequeñas de la biblioteca común Utilidades: Idiomas (traducción de formularios),
' VariablesIniciales, Comprobaciones (filtro de teclas), el módulo Utilidades (nCero, usuarioCambiaTexto) y
' el espacio de nombres Utilidades.Traductor.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class Idiomas
        ' Los textos de los formularios están en español; no hay tabla de traducciones, así que el
        ' formulario queda como está.
        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Form)
        End Sub
    End Class

    Public Class VariablesIniciales
    End Class

    ' Valores comunes de la biblioteca: el cero de los importes y si el usuario escala también la
    ' letra al redimensionar (no la escala mientras nadie lo active).
    Public Module Utilidades
        Public Const nCero As Integer = 0
        Public usuarioCambiaTexto As Boolean = False
    End Module

    ' Prefijo de la base de datos de la suite delante de las tablas en las consultas; aquí todas las
    ' tablas están en la base abierta, así que no lleva prefijo.
    Public Class CTE_Basedatos
        Public Const BBDD As String = ""
    End Class

    Public Class Comprobaciones
        ' Deja pasar dígitos y teclas de control; cualquier otra tecla se anula.
        Public Function textoSoloNumeros(ByVal tecla As Char) As Char
            If Char.IsDigit(tecla) OrElse Char.IsControl(tecla) Then Return tecla
            Return ControlChars.NullChar
        End Function

        ' Filtro de un cuadro numérico con "decimales" cifras decimales: deja pasar dígitos, teclas de
        ' control y un solo separador decimal (el punto o la coma se cambian por el de la región); una
        ' cifra decimal de más se anula.
        Public Function textoNumerico(ByVal tecla As Char, ByVal sender As Object, ByVal decimales As Integer) As Char
            If Char.IsControl(tecla) Then Return tecla
            Dim caja As TextBox = TryCast(sender, TextBox)
            Dim texto As String = If(caja Is Nothing, "", caja.Text)
            Dim separador As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
            If tecla = "."c OrElse tecla = ","c Then
                If decimales > 0 AndAlso Not texto.Contains(separador) Then Return separador
                Return ControlChars.NullChar
            End If
            If Not Char.IsDigit(tecla) Then Return ControlChars.NullChar
            Dim posicion As Integer = texto.IndexOf(separador)
            If caja IsNot Nothing AndAlso posicion >= 0 AndAlso caja.SelectionLength = 0 AndAlso caja.SelectionStart > posicion AndAlso texto.Length - posicion > decimales Then Return ControlChars.NullChar
            Return tecla
        End Function
    End Class

End Namespace

Namespace Global.Utilidades.Traductor
End Namespace
