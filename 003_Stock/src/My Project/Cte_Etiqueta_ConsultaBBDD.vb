Namespace My.Resources
    ''' <summary>
    ''' Recurso Cte_Etiqueta_ConsultaBBDD: consulta del coste final de un artículo (se le añade el
    ''' código del artículo) y el nombre de la columna que devuelve.
    ''' </summary>
    Friend Module Cte_Etiqueta_ConsultaBBDD
        Friend Const SQL_Consulta_CosteFinal_Articulo As String = "SELECT coste_final_UN FROM clientes_lineas WHERE cod_articulo = "
        Friend Const coste_final_UN As String = "coste_final_UN"
    End Module
End Namespace
