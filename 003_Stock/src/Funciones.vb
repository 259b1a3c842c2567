''' <summary>
''' Funciones de stock: las existencias de un artículo que guarda la base de datos y los textos de
''' los movimientos.
''' </summary>
Module Funciones

    ''' <summary>
    ''' Los textos de los movimientos son cadenas protegidas que no están en este repositorio y no se
    ''' descifran: cada identificador devuelve una cadena vacía.
    ''' </summary>
    Public Function CrearMensaje(ByVal id As Integer) As String
        Return String.Empty
    End Function

    'Existencias del artículo en un almacén
    Public Function StockTotal(ByVal referencia As Long, ByVal almacen As String) As Double
        Return Existencias("SELECT st_fisico FROM articulos_lin_alm WHERE id_articulo = ? AND almacen = ?", referencia, almacen)
    End Function

    Public Function StockAlmacen(ByVal referencia As Long) As Double
        Return Existencias("SELECT st_almacen FROM articulos WHERE id_articulo = ?", referencia)
    End Function

    Public Function StockTienda(ByVal referencia As Long) As Double
        Return Existencias("SELECT st_tienda FROM articulos WHERE id_articulo = ?", referencia)
    End Function

    Public Function StockClinica(ByVal referencia As Long) As Double
        Return Existencias("SELECT st_clinica FROM articulos WHERE id_articulo = ?", referencia)
    End Function

    'Existencias del consumo interno central
    Public Function CentralInt(ByVal referencia As Long) As Double
        Return Existencias("SELECT st_central_int FROM articulos WHERE id_articulo = ?", referencia)
    End Function

    'Unidades en la clínica del artículo del movimiento
    Public Function UnidadesClinica() As Double
        Return StockClinica(Referencia)
    End Function

    ''' <summary>
    ''' Primer valor de la consulta; 0 si no hay fila o es nulo.
    ''' </summary>
    Private Function Existencias(ByVal sql As String, ByVal ParamArray valores() As Object) As Double
        Dim unidades As Double = 0
        Dim dtr As DataTableReader = ConsultaBD_DataTableReader(sql, valores)
        If dtr.Read AndAlso Not IsDBNull(dtr(0)) Then unidades = CDbl(dtr(0))
        dtr.Close()
        Return unidades
    End Function
End Module
