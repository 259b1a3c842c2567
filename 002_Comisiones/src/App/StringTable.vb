' Sustitutos de las tablas de cadenas y constantes ocultas del programa (App.StringTable y
' App.NumericConstants). Los valores protegidos no están en este repositorio: no se descifra ninguno y
' cada consulta responde String.Empty (0 para los números), sea cual sea el identificador.
Namespace Global.App

    Friend NotInheritable Class StringTable
        Public Shared Function ReadInternedString(ByVal id As Integer) As String
            Return String.Empty
        End Function
    End Class

    Friend NotInheritable Class NumericConstants
        Public Shared Function GetInt32(ByVal id As Integer) As Integer
            Return 0
        End Function

        Public Shared Function ReadInt32(ByVal id As Integer) As Integer
            Return 0
        End Function

        Public Shared Function GetDouble(ByVal id As Integer) As Double
            Return 0
        End Function

        Public Shared Function GetSingle(ByVal id As Integer) As Single
            Return 0
        End Function

        Public Shared Function GetValue(ByVal id As Integer) As Object
            Return 0
        End Function
    End Class

End Namespace
