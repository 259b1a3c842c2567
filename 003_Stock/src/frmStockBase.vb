' Declares the fields of a Windows Forms form. Designer-created controls sit beside private state:
' touch panels for sections and suppliers, code and barcode entry boxes, accept and cancel
' buttons, text columns for a stock grid, and help and voice components. The private fields hold
' the chosen supplier and section codes and names, a modified flag, a current row index and a
' background colour, which other parts of the partial class can share. Because the controls are
' declared WithEvents, handlers in those parts can attach to them with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both Double fields start at 0.0 until code assigns them.
    ''' </summary>
    Private anchoF, altoF As Double
    Private x As Integer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Through WithEvents, a handler's Handles clause stays bound to whatever panel object is
    ''' currently assigned here.
    ''' </summary>
    Friend WithEvents panelSeccion As PanelTactil.PanelTactil
    Friend WithEvents panelProveedor As PanelTactil.PanelTactil
    Friend WithEvents cmdSecciones As System.Windows.Forms.Button
    Friend WithEvents cmdProveedor As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdBuscarCodigo As System.Windows.Forms.Button
    Friend WithEvents cmdLimpiarCodigo As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents frBotones As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTraspaso As System.Windows.Forms.Label
    Friend WithEvents lbldevCi As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdComenzarInventario As System.Windows.Forms.Button
    Friend WithEvents lblEntrada As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' These grid column fields exist so code can address each column by name rather than by its
    ''' index or header text.
    ''' </summary>
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coste_dev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_linea_albaran As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents talla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msgArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codprod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codprov As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomprov As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codsec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomsec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pre_v_dev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stockConsumoInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock_Real As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stReal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents LocucionVoz1 As LocucionVoz.LocucionVoz
    Friend WithEvents txtCodBarras As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents frConsumoInterno As System.Windows.Forms.GroupBox
    Friend WithEvents frAlmacenGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label

    ''' <summary>
    ''' The initializer runs once per form instance during construction, so the field takes whatever
    ''' BD_Local holds at that moment.
    ''' </summary>
    Private conexion As Utilidades.ConexionBD = BD_Local
    ''' <summary>
    ''' These panel objects are also WithEvents, so their events can be handled directly in the
    ''' form's code.
    ''' </summary>
    Friend WithEvents objpanel_Prov As PanelTactil.ObjetoPanel
    Friend WithEvents objpanel_Secc As PanelTactil.ObjetoPanel
    ''' <summary>
    ''' The Long codes start at 0 and the name strings start as Nothing until a selection assigns
    ''' them.
    ''' </summary>
    Private codProveedor As Long
    Private nomProveedor As String
    Private codSeccion As Long
    ''' <summary>
    ''' Starts as False for each new form instance.
    ''' </summary>
    Private modificado As Boolean
    Private nomSeccion As String
    ''' <summary>
    ''' Defaults to 0, which is also the index of the first grid row.
    ''' </summary>
    Private filaActual As Integer
    Private colorFondo As Global.System.Drawing.Color
    ''' <summary>
    ''' Unlike the name fields above, this one starts as an empty string, so calls such as Length or
    ''' Trim work before any assignment.
    ''' </summary>
    Private nombreProducto As String = ""
End Class
