' Sustituto de Utilidades.Utilidades1, la comprobación de licencia de la suite. El servidor de
' licencias no está aquí: esta clase siempre rechaza (ningún tipo de licencia válido y fechas no
' válidas). No hay clave ni forma de saltarla.
Namespace Global.Utilidades

    Public Class Utilidades1

        Public Sub New(ByVal conexion As ConexionBD, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String)
        End Sub

        ' "0": sin licencia.
        Public Function ObtenerTipoLic() As String
            Return "0"
        End Function

        Public Function ComprobarFechas(ByVal tipoLicencia As String) As Boolean
            Return False
        End Function
    End Class

End Namespace
