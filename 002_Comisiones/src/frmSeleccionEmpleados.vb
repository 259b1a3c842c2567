Imports Utilidades
Imports PanelTactil
Imports App

''' <summary>
''' Elección de un empleado: el panel táctil muestra un botón por cada empleado guardado, y al pulsar
''' uno el diálogo responde OK con ese empleado en emp.
''' </summary>
Public Class frmSeleccionEmpleados
    ''' <summary>
    ''' Passed to ObtenerDimensiones and then to CambiarTamaño, alongside the form's current size,
    ''' for scaling the form.
    ''' </summary>
    Dim _width, _height As Double
    ''' <summary>
    ''' Set only by PulsadoBoton_Empleado, just before DialogResult becomes OK; it stays Nothing if
    ''' the dialog closes any other way.
    ''' </summary>
    Public emp As Empleado

    Public Sub New()
        lanzarPrincipal()
    End Sub

    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' This replaces the shared AppState.ColoringHelper, so every later reader of it gets this
        ' one. It must exist before ColorearFormulario here and before Load asks it for
        ' ObtenercolorHijo.
        AppState.ColoringHelper = New Utilidades.Colorear(AppState.MainConnection, AppState.Disk, AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType().ToString)
        AppState.ColoringHelper.ColorearFormulario(Me)
        AppState.Resizer.ObtenerDimensiones(_width, _height)
        AppState.Resizer.CambiarTamaño(Me, Me.Width, Me.Height, _width, _height, False)
        If AppState.Language <> IDIOMA_DEFECTO Then
            AppState.LanguageSetting = New Utilidades.Idiomas
            AppState.LanguageSetting.TraducirFormulario(AppState.MainConnection, Me)
        End If
    End Sub

    Private Sub frmSeleccionEmpleados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lisObj As New List(Of Object)
        Dim cn As New ConexionBD(AppState.MainConnection)
        ' Rows come sorted by nombre then apellidos, and buttons enter the list in that order.
        Dim dtrEmpleados As DataTableReader = cn.ConsultaBD_DataTableReader("SELECT codigo, nombre, apellidos, imagen, color, codigoCliente, contraseña FROM Empleados ORDER BY nombre, apellidos")
        Do While dtrEmpleados.Read()
            Dim objPanel As New ObjetoPanel
            objPanel.VisibleLabel = False
            ' El color guardado es un ARGB entero; sin él, el botón toma el color de los botones hijos.
            If dtrEmpleados("color").ToString.Length > 0 Then
                ' The outer FromArgb forces alpha to 255, so a stored value without an alpha byte
                ' still gives an opaque button.
                objPanel.ColorBoton = Color.FromArgb(255, Color.FromArgb(CInt(dtrEmpleados("color"))))
            Else
                objPanel.ColorBoton = AppState.ColoringHelper.ObtenercolorHijo
            End If
            objPanel.FuenteTextoBoton = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            objPanel.TextoBoton = dtrEmpleados("nombre").ToString & " " & dtrEmpleados("apellidos").ToString
            ' The whole Empleado rides on the button's Valor, so the click handler needs no second
            ' query.
            objPanel.Valor = New Empleado(dtrEmpleados("codigo").ToString, dtrEmpleados("nombre").ToString, dtrEmpleados("apellidos").ToString, dtrEmpleados("imagen").ToString,
                                          dtrEmpleados("color").ToString, dtrEmpleados("codigoCliente").ToString, dtrEmpleados("contraseña").ToString)
            AddHandler objPanel.ClickBoton, AddressOf PulsadoBoton_Empleado
            lisObj.Add(objPanel)
        Loop
        dtrEmpleados.Close()
        panelEmpleados.MostrarLista(lisObj)
    End Sub

    Private Sub PulsadoBoton_Empleado(ByVal sender As System.Object, ByVal e As System.Object)
        ' The handler treats e as the clicked ObjetoPanel; its Valor is the Empleado built at
        ' load.
        Dim objpanel As ObjetoPanel = e
        emp = objpanel.Valor
        ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
