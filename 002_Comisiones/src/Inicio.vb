Imports Utilidades

''' <summary>
''' Arranque del programa: hace lo que hacía el menú de la suite. Abre la base de datos del App.config
''' y muestra el menú de comisiones con Instance de 5 argumentos. Argumentos: disco y procesador (por
''' defecto 0 y 1).
''' </summary>
Module Inicio
    Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Dim disco As String = If(args.Length > 0, args(0), "0")
        Dim proc As String = If(args.Length > 1, args(1), "1")
        Dim cn As ConexionBD = ConexionBD.AbrirConexion()
        Application.Run(frm_PrincipalTPV.Instance(cn._conexion, disco, proc, New Redimensionar(cn._conexion, disco, proc), IDIOMA_DEFECTO))
    End Sub
End Module
