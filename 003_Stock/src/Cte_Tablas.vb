''' <summary>
''' Nombres de las tablas del inventario y valores predeterminados de sus filas.
''' </summary>
Module Cte_Tablas
    Public Const TablaArticulos_Temp As String = "articulos_temp"
    Public Const TablaArticulos_Lin_Alm_Temp As String = "articulos_lin_alm_temp"
    Public Const T_familias As String = "familias"
    Public Const Caja As Integer = 1
    Public Const almacen_principal As String = "PRINCIPAL"

    Public ReadOnly Property Fecha_Venta As String
        Get
            Return Date.Now.ToShortDateString
        End Get
    End Property
End Module
