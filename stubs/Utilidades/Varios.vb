' Sustitutos de clases pequeñas de la biblioteca común Utilidades: Idiomas (traducción de formularios),
' VariablesIniciales, Comprobaciones (filtro de teclas) y el espacio de nombres Utilidades.Traductor.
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

    Public Class Comprobaciones
        ' Deja pasar dígitos y teclas de control; cualquier otra tecla se anula.
        Public Function textoSoloNumeros(ByVal tecla As Char) As Char
            If Char.IsDigit(tecla) OrElse Char.IsControl(tecla) Then Return tecla
            Return ControlChars.NullChar
        End Function
    End Class

End Namespace

Namespace Global.Utilidades.Traductor
End Namespace
