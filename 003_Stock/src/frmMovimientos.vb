' Holds the state of a Windows Forms form as fields only: two Double totals, flags for loading and
' filtering, a product code, a class-wide reference to a form of this same type, a database
' connection helper and a list of buttons. Next to these sit the grid columns, the two date
' pickers, the code text box and the help and voice controls.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMovimientos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at 0 with each new form, as do the other numeric fields, until code assigns it.
    ''' </summary>
    Private totalAnterior As Double
    Private totalActual As Double
    ''' <summary>
    ''' Starts as False; nothing in these declarations sets it.
    ''' </summary>
    Private cargando As Boolean
    ''' <summary>
    ''' Shared, so every instance of the form reads and writes this one reference, which stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Private Shared instancia As frmMovimientos
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so a comparison or method call on it before
    ''' assignment needs a Nothing check.
    ''' </summary>
    Private codProducto As String
    Private filtrado As Boolean

    'Elemento requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these columns through Handles clauses, and assigning a new
    ''' object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents CInterno_Actual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coste_Actual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor_Actual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductoActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConsInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CosteActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nombreTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ticket As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stockTextil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valorTextil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents costeTextil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents LocucionVoz1 As LocucionVoz.LocucionVoz
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpBuscarHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBuscarDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These columns, like the ones above, are separate fields, so code that reads a grid cell
    ''' through one of them depends on the column being added to a grid.
    ''' </summary>
    Friend WithEvents num_movimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Producto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Generado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObservacionR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoMov As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipotmp As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level is Private, so this field is visible only inside the form, like the
    ''' fields declared with Private.
    ''' </summary>
    Dim conexion As Utilidades.ConexionBD
    ''' <summary>
    ''' Nothing until a list is created, so calling Add or looping over it earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Private listBotones As List(Of Button)

End Class
