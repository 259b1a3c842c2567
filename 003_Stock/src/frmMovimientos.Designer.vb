Partial Class frmMovimientos
    Inherits System.Windows.Forms.Form

    Private cc7efd3d3e400843e40e68c8b9bd9675b As Double
    Private c250888d658ed5b415afaea00b825901f As Double
    Private c2fb978bca6a2b767fe6b0913503787e2 As Boolean = False
    Private c4b6aa4633bcbe779f0e8de7c7f05fe7d As String = ""
    Private c8f47a029a1b10b9cd899904c82925c43 As Boolean = False
    Private c730e7ef77e88143c5374d0170c72860c As Utilidades.ConexionBD = New Utilidades.ConexionBD(conexionGlobal)
    Private c89812aec4fbe4aa7b17c02c7d0f8968f As List(Of System.Windows.Forms.Button) = New List(Of System.Windows.Forms.Button)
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
        c2fb978bca6a2b767fe6b0913503787e2 = _ConsumoInterno
        If c2fb978bca6a2b767fe6b0913503787e2 Then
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
        If LCase(c730e7ef77e88143c5374d0170c72860c._conexion.ConnectionString).Contains("") Or LCase(c730e7ef77e88143c5374d0170c72860c._conexion.ConnectionString).Contains("") Then
            c8f47a029a1b10b9cd899904c82925c43 = True
            c4b6aa4633bcbe779f0e8de7c7f05fe7d = ""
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
        objRedimensionar.ObtenerDimensiones(cc7efd3d3e400843e40e68c8b9bd9675b, c250888d658ed5b415afaea00b825901f)
        objRedimensionar.CambiarTamaño(Me, Me.Width, Me.Height, cc7efd3d3e400843e40e68c8b9bd9675b, c250888d658ed5b415afaea00b825901f, True)
        Me.cc7efd3d3e400843e40e68c8b9bd9675b = Me.Width
        c250888d658ed5b415afaea00b825901f = Me.Height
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
