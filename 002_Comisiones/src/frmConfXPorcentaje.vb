' Builds a Windows Forms window and sets it up in a fixed order: its controls are created, colored
' and resized, then translated when the language calls for it. Callers reach the window through a
' shared property that keeps one instance and brings it to the front on later requests instead of
' building another. The declared controls cover a header with zoom and flag buttons, an employee
' touch panel, an item grid with search boxes and category buttons, and a panel for entering a
' commission amount. Other fields hold the database connection, a binding source and filter text,
' the full and selected employee lists, and the current item row.
Imports Utilidades
Imports System.Data.OleDb
Imports ConfRegional
Imports PanelTactil
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfXPorcentaje
    Inherits System.Windows.Forms.Form

    '--
    Private _lastWidth As Double
    ''' <summary>
    ''' Together with _lastWidth, this holds the reference size that the resizer scales from; it is
    ''' replaced by the form's actual size once each resize ends.
    ''' </summary>
    Private _lastHeight As Double
    ''' <summary>
    ''' Backing field for Instance; while it is set, Instance returns this same form rather than
    ''' creating a new one.
    ''' </summary>
    Private Shared _activeInstance As frmConfXPorcentaje

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents frEmpleados As System.Windows.Forms.Panel
    Friend WithEvents panelEmpleados As PanelTactil.PanelTactil
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents frItems As System.Windows.Forms.Panel
    Friend WithEvents gridItems As System.Windows.Forms.DataGridView
    Friend WithEvents cmdFamilias As System.Windows.Forms.Button
    Friend WithEvents cmdPack As System.Windows.Forms.Button
    Friend WithEvents cmdServicios As System.Windows.Forms.Button
    Friend WithEvents cmdProductos As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ct_buscar_n As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ct_buscar_c As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents frComisiones As System.Windows.Forms.Panel
    Friend WithEvents lblNomItem As System.Windows.Forms.Label
    Friend WithEvents lblEmpSeleccionados As System.Windows.Forms.Label
    Friend WithEvents cmdContinuar As System.Windows.Forms.Button
    Friend WithEvents frImporteComision As System.Windows.Forms.Panel
    Friend WithEvents txtComision As System.Windows.Forms.TextBox
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCambiarEmpleados As System.Windows.Forms.Button
    Friend WithEvents lbListaEmpleados As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents codigoInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomEmpleado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfoPacks As System.Windows.Forms.Label

    Private _dbConnection As ConexionBD
    Private _pendingText As String
    Private _bindingSource As New BindingSource()
    Private _filterText As String

    Private _isBusy As Boolean
    '--
    Private _messageCode As Integer = NumericConstants.ReadInt32(24508)
    '--
    Private _selectedEmployees As New List(Of Empleado)
    '--
    Private _allEmployees As New List(Of Empleado)
    ''' <summary>
    ''' Touch-panel object tied to the employee panel; because it is declared WithEvents, Handles
    ''' clauses elsewhere in the class can react to its events.
    ''' </summary>
    Friend WithEvents objPanel_Empleado As PanelTactil.ObjetoPanel
    ''' <summary>
    ''' Grid row of the item currently being worked on; it stays Nothing until a row is assigned.
    ''' </summary>
    Private _currentItemRow As DataGridViewRow

    Public Shared ReadOnly Property Instance() As frmConfXPorcentaje
        Get
            ' On the first request, or whenever the field is empty, the constructor runs here, so
            ' building, coloring, resizing and translation all happen inside this getter.
            If _activeInstance Is Nothing Then
                _activeInstance = New frmConfXPorcentaje
            Else
                ' For an existing instance, only Activate runs, so a window that is already open
                ' is brought forward with its current state kept.
                _activeInstance.Activate()
            End If
            Return _activeInstance
        End Get
    End Property
    Public Sub lanzarPrincipal()

        InitializeComponent()
        ' The coloring helper is stored in shared application state and replaces any earlier one;
        ' its last argument joins the assembly name, a stored string and this form's full type
        ' name.
        AppState.ColoringHelper = New Colorear(AppState.MainConnection, AppState.Disk, AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & StringTable.ReadInternedString(15630) & Me.GetType().ToString())
        ' Coloring has to follow InitializeComponent, because it works on the form's controls, and
        ' those exist only after that call.
        AppState.ColoringHelper.ColorearFormulario(Me)
        '-- Si hay que ajustar los tamaños de los controles.
        AppState.Resizer.ObtenerDimensiones(_lastWidth, _lastHeight)
        ' Scales the controls from the stored reference size to the form's current width and
        ' height; the final flag is True when the stored number is nonzero.
        AppState.Resizer.CambiarTamaño(Me, Me.Width, Me.Height, _lastWidth, _lastHeight, NumericConstants.ReadInt32(21148) <> 0)
        ' Saving the size after resizing gives the next resize the correct starting dimensions.
        _lastWidth = Me.Width
        _lastHeight = Me.Height

    End Sub
    Private Sub TranslateFormIfNeeded()
        ' Translation runs only when the language differs from the stored value. Otherwise the
        ' designer's texts stay as they are.
        If AppState.Language <> StringTable.ReadInternedString(16003) Then
            AppState.LanguageSetting = New Idiomas
            AppState.LanguageSetting.TraducirFormulario(AppState.MainConnection, Me)
        End If
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        ' Translation depends on the controls and texts that lanzarPrincipal creates, so the two
        ' calls have to stay in this order.
        lanzarPrincipal()

        TranslateFormIfNeeded()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            If disposing Then
                ' The designer container can be Nothing when no designer components were added, so
                ' it is checked before Dispose is called.
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
