' Sustituto de la tabla de cadenas ocultas del programa: los textos protegidos no están en este
' repositorio y no se descifran. Cada identificador devuelve una cadena vacía.
Namespace Global.AppStartup
    Public Class StringLookup
        Public Shared Function GetString(ByVal id As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
