Imports Utilidades

''' <summary>
''' Opción de stock elegida en el menú (la acción que da título al movimiento), los colores de la
''' pantalla y el código interno de un artículo.
''' </summary>
Module elegirOpcion
    Public accionStock As String = ""

    Public ReadOnly Property oColores As Utilidades.Colorear
        Get
            Return objColorear
        End Get
    End Property

    ''' <summary>
    ''' Código interno del artículo, o cadena vacía si no tiene.
    ''' </summary>
    Public Function obtenerCodigoInterno(ByVal conexion As ConexionBD, ByVal idArticulo As Long) As String
        Dim codigo As String = ""
        Dim dtr As DataTableReader = ConsultaBD_DataTableReader("SELECT codigo_interno FROM articulos WHERE id_articulo = ?", idArticulo)
        If dtr.Read Then codigo = dtr("codigo_interno").ToString
        dtr.Close()
        Return codigo
    End Function
End Module
