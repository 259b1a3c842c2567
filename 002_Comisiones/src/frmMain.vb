''' <summary>
''' Constantes y variables globales del programa que usan las pantallas.
''' </summary>
Module frmMain
    ''' <summary>Idioma en que están escritos los formularios; con él no se traducen.</summary>
    Public Const IDIOMA_DEFECTO As String = "Espanol"
    ''' <summary>Modo diseño: apagado al ejecutar.</summary>
    Public Const gc_ModoDisenio As Boolean = False
    ''' <summary>Usuario que ha entrado en el programa (el arranque no pide ninguno).</summary>
    Public gi_UsuarioCod As Integer
    Public Const cSpace As String = " "
    ''' <summary>Decimales por defecto de los importes y porcentajes.</summary>
    Public Const cLtxt As Integer = 2
    ''' <summary>Carpeta de la documentación, bajo la del programa.</summary>
    Public Const gc_sFolderDocsCom As String = "\Documentacion"
    ''' <summary>La barra de progreso del cálculo avanza cinco pasos hasta su máximo.</summary>
    Public Const LISTBOX_INC_PBARRA As Integer = 20
    Public Const LISTBOX_TOP_PBARRA As Integer = 100

    ' Cálculo por porcentaje (LoadCalculationGrid): los tres conceptos son los mismos textos ocultos
    ' con que los pide CalculateCommissions.
    Public ReadOnly cTextoDescuentoTarjeta As String = App.StringTable.ReadInternedString(26835)
    Public ReadOnly cTextoAfinidad As String = App.StringTable.ReadInternedString(27356)
    Public ReadOnly cTextoDebitoAutomatico As String = App.StringTable.ReadInternedString(27359)
    ''' <summary>Nombre que da DataAdapter.Fill a la tabla que llena.</summary>
    Public Const cTableDefault As String = "Table"
    ' Columnas de código de tarjeta y de banco que la misma rutina oculta en la grilla.
    Public Const cFieldCodigo As String = "tjcod"
    Public Const cFieldCodigoDebito As String = "bancod"
    Public Const cFieldMonto As String = "Monto"
    Public Const cFieldImporte As String = "Importe"
    Public Const cFieldImporteDebito As String = "ImporteDebito"
    Public Const cTarjetasNoMatcheo As String = ""
    Public Const cFilterNoMatcheo As String = cFieldCodigo & " = '" & cTarjetasNoMatcheo & "'"
    Public Const strNULL As String = vbNullString

    ''' <summary>Propiedades de usuario que consulta wFun.ValorPropiedadUsuario.</summary>
    Public Enum EPROp
        cRedimensionar
    End Enum
End Module

''' <summary>
''' Funciones de usuario de la suite.
''' </summary>
Module wFun
    ''' <summary>
    ''' Valor de una propiedad del usuario: cRedimensionar es si el usuario escala también la letra
    ''' al redimensionar, el mismo indicador que Utilidades.usuarioCambiaTexto.
    ''' </summary>
    Public Function ValorPropiedadUsuario(ByVal usuario As Integer, ByVal propiedad As EPROp) As Boolean
        Select Case propiedad
            Case EPROp.cRedimensionar
                Return Utilidades.usuarioCambiaTexto
        End Select
        Return False
    End Function
End Module
