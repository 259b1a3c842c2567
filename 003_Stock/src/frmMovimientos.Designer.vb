Partial Class frmMovimientos
    Inherits System.Windows.Forms.Form

    Private anchoForm As Double
    Private altoForm As Double
    Private consumoInterno As Boolean = False
    Private textoConexion As String = ""
    Private cadenaConexionCoincide As Boolean = False
    Private conexionFormulario As Utilidades.ConexionBD = New Utilidades.ConexionBD(conexionGlobal)
    Private botonesLeyenda As List(Of System.Windows.Forms.Button) = New List(Of System.Windows.Forms.Button)
    Public numDecimales As Integer = 2

    Friend WithEvents cmdStock As System.Windows.Forms.Button
    Friend WithEvents cmdBajaConsumo As System.Windows.Forms.Button
    Friend WithEvents cmdDevConsumo As System.Windows.Forms.Button
    Friend WithEvents cmdTraspasos As System.Windows.Forms.Button
    Friend WithEvents cmdDevProv As System.Windows.Forms.Button
    Friend WithEvents cmdInventarios As System.Windows.Forms.Button
    Friend WithEvents cmdRegularizaciones As System.Windows.Forms.Button
    Friend WithEvents cmdDevVentas As System.Windows.Forms.Button
    Friend WithEvents cmdVentas As System.Windows.Forms.Button
    Friend WithEvents cmdEntradas As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents gridStock As System.Windows.Forms.DataGridView
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents cmdValInventarios As System.Windows.Forms.Button

    Public Sub New(ByVal _ConsumoInterno As Boolean, ByVal titulo As String)
        rutaCompleta = rutaBase & nombreBase
        lanzarPrincipal()
        consumoInterno = _ConsumoInterno
        If consumoInterno Then
            lblTitulo.Text = titulo
            Me.Text = titulo
            cmdEntradas.Visible = False
            cmdVentas.Visible = False
            cmdDevVentas.Visible = False
            cmdInventarios.Visible = False
            cmdDevProv.Visible = False
            cmdRegularizaciones.Visible = False
            Dim desplazamiento As Single = cmdTraspasos.Top - cmdEntradas.Top
            cmdTraspasos.Location = cmdEntradas.Location
            cmdDevConsumo.Location = cmdVentas.Location
            cmdBajaConsumo.Location = cmdDevVentas.Location
            cmdStock.Location = cmdRegularizaciones.Location
            gridStock.Top = CInt(gridStock.Top - desplazamiento)
            cmdValInventarios.Visible = False
        End If
        If LCase(conexionFormulario._conexion.ConnectionString).Contains("") Or LCase(conexionFormulario._conexion.ConnectionString).Contains("") Then
            cadenaConexionCoincide = True
            textoConexion = ""
        End If
    End Sub

    Public Shared ReadOnly Property Instance(ByVal _ConsumoInterno As Boolean, ByVal titulo As String) As frmMovimientos
        Get
            If instancia Is Nothing Then
                instancia = New frmMovimientos(_ConsumoInterno, titulo)
            Else
                instancia.Activate()
            End If
            Return instancia
        End Get
    End Property

    Public Sub lanzarPrincipal()
        InitializeComponent()
        objColorear = New Utilidades.Colorear(conexionGlobal, rutaBase, nombreBase, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString())
        objColorear.ColorearFormulario(Me)
        objRedimensionar.ObtenerDimensiones(anchoForm, altoForm)
        objRedimensionar.CambiarTamaño(Me, Me.Width, Me.Height, anchoForm, altoForm, True)
        Me.anchoForm = Me.Width
        altoForm = Me.Height
        traducirFormulario()
        colorLetra = objColorear.Obtenercolorletra
        colorBorde = cmd_Salir.FlatAppearance.BorderColor
    End Sub

    Private Sub traducirFormulario()
        If idioma <> "" Then
            objIdiomas = New Utilidades.Idiomas()
            objIdiomas.TraducirFormulario(conexionGlobal, Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
