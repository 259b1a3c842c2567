''' <summary>
''' Textos traducidos por identificador. Son cadenas protegidas que no están en este repositorio y no
''' se descifran: cada identificador devuelve una cadena vacía.
''' </summary>
Public Module FuncionesGlobales
    Public Function Traduccion(ByVal id As Integer) As String
        Return String.Empty
    End Function
End Module
