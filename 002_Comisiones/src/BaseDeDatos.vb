''' <summary>
''' Modos de las consultas de puntos de frmCalculo (FillCommissionGrid). Son las claves que entienden
''' QueryCreditNoteAmount ("R", "I", "M") y QueryInvoiceAmount ("R", "M"): el mutuo transferido no
''' llega a QueryInvoiceAmount, así que es "I".
''' </summary>
Module BaseDeDatos
    Public Const CUOTA_INDUSTRIAS As String = "R"
    Public Const MUTUO_TRANSFERIDO As String = "I"
    Public Const MUTUO_ENTREGADO As String = "M"

    ''' <summary>
    ''' Datos de la empresa (módulos contratados) que la suite carga al arrancar. Aquí nadie los carga:
    ''' una clave sin valor da Nothing, que CBool toma como módulo no activo.
    ''' </summary>
    Public gl_DatosEmpresa As New Hashtable
End Module
