Imports Utilidades

''' <summary>
''' Datos generales del TPV que leen las pantallas de movimientos: módulos activos, conexión general,
''' stock y unidad de medida de un producto.
''' </summary>
Module Globales
    Public ModulosActivos As String = ""

    Public ReadOnly Property ConexionGeneral As System.Data.OleDb.OleDbConnection
        Get
            Return conexionGlobal
        End Get
    End Property

    Public Function ObtenerStockProducto(ByVal conexion As ConexionBD, ByVal idProducto As Long) As Double
        Return Funciones.StockTienda(idProducto)
    End Function

    ''' <summary>
    ''' Unidad de medida del producto; cantidad recibe las unidades del texto dado.
    ''' </summary>
    Public Function ObtenerUnidadMedida(ByVal conexion As ConexionBD, ByVal idProducto As Long, ByVal unidades As String, ByRef cantidad As Double) As String
        Dim unidad As String = ""
        cantidad = Val(unidades)
        Dim dtr As DataTableReader = ConsultaBD_DataTableReader("SELECT unidad_medida FROM articulos WHERE id_articulo = ?", idProducto)
        If dtr.Read Then unidad = dtr("unidad_medida").ToString
        dtr.Close()
        Return unidad
    End Function
End Module

''' <summary>
''' Variables del terminal: canales asignados al usuario y colores.
''' </summary>
Module TVariables
    Public Canales_Asignados As String = ""

    Public ReadOnly Property TColor As Utilidades.Colorear
        Get
            Return objColorear
        End Get
    End Property
End Module
