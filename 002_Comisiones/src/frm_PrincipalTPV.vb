' Main menu form of the commissions module. Either constructor fills the shared AppState
' (connection, disk, processor, resizer, database name, language), then builds, colors, resizes
' and translates the form, in that order. When the form is shown it checks the license dates and
' closes itself if the check fails. One instance is kept in _instance and handed out by the
' Instance property; every close path clears it. The Config and Calculate buttons slide
' CalculateButton with a timer and reveal the Interval and Percent buttons, whose clicks open
' different forms depending on which main button was pressed last.
Imports System.IO
Imports System.Data.OleDb
Imports ConfRegional
Imports Utilidades
Imports Avisos
Imports App


Public Class frm_PrincipalTPV
    ''' <summary>
    ''' First filled with the target dimensions by Resizer.ObtenerDimensiones, then overwritten with
    ''' the form's resized size at the end of lanzarPrincipal.
    ''' </summary>
    Dim _width, _height As Double
    ''' <summary>
    ''' Single shared form instance; set to Nothing on closing, on exit and on a failed license
    ''' check so the next Instance call builds a new form.
    ''' </summary>
    Private Shared _instance As frm_PrincipalTPV
    ''' <summary>
    ''' Last of ConfigButton or CalculateButton clicked; the secondary-button handlers and
    ''' MoverBotones branch on its Name.
    ''' </summary>
    Dim botonPulsado As Button
    ''' <summary>
    ''' Wraps the main connection; obtenerNombreBD reads its connection string and
    ''' comprobarCaducidad passes it on.
    ''' </summary>
    Private cn As ConexionBD


#Region "Getters and Setters"
    ''' <summary>
    ''' The order matters: cn must exist before obtenerNombreBD reads its connection string,
    ''' DatabaseName must be set before lanzarPrincipal checks it for "_TPV", and Language must
    ''' be set before comprobarIdiomaActual.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, idiomaTrad As String)
        AppState.MainConnection = conexion
        cn = New Utilidades.ConexionBD(AppState.MainConnection)
        AppState.Disk = disco
        AppState.Processor = proc
        AppState.Resizer = tamaño
        AppState.Language = idiomaTrad
        ' Plain concatenation, e.g. disk "A" and processor "B" give "AB".
        AppState.DiskAndProcessor = AppState.Disk & AppState.Processor
        AppState.DatabaseName = obtenerNombreBD()
        lanzarPrincipal()
        comprobarIdiomaActual()
    End Sub


    ''' <summary>
    ''' Disk and processor are read from the startup-path database first, because DiskAndProcessor
    ''' and the Redimensionar object are built from them before lanzarPrincipal runs.
    ''' </summary>
    Public Sub New()
        ' The two values come back through the ByRef arguments straight into AppState.
        ObtenerDisco_Procesador(AppState.Disk, AppState.Processor)
        AppState.DiskAndProcessor = AppState.Disk & AppState.Processor
        ' The wrapper's inner connection becomes the shared MainConnection, so obtenerNombreBD
        ' reads one and the same connection through both.
        cn = ConexionBD.AbrirConexion()
        AppState.MainConnection = cn._conexion
        AppState.DatabaseName = obtenerNombreBD()
        AppState.Resizer = New Utilidades.Redimensionar(AppState.MainConnection, AppState.Disk, AppState.Processor)
        lanzarPrincipal()
        ' Reset here because lanzarPrincipal has already run, so translation applies to the
        ' controls InitializeComponent created.
        AppState.Language = ""
        Dim msRes As DataTableReader = cn.ConsultaBD_DataTableReader("SELECT IdiomaU FROM UsuariosTpv where codUsuario = ")
        ' If there is no row or IdiomaU is NULL, Language stays empty and the form keeps its
        ' designer texts.
        If msRes.Read Then
            AppState.Language = IIf(IsDBNull(msRes("IdiomaU")), "", msRes("IdiomaU"))
        End If
        comprobarIdiomaActual()
    End Sub
    ''' <summary>
    ''' The arguments are used only when no instance exists; otherwise they are ignored and the
    ''' existing form is just activated.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, idiomaTrad As String) As frm_PrincipalTPV
        Get
            If (_instance Is Nothing) Then
                _instance = New frm_PrincipalTPV(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _instance.Activate()
            End If
            Return _instance
        End Get
    End Property

#End Region

#Region "Comportamiento Formulario"

    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' obtenerNombreBD upper-cases the name, so a lower-case "_tpv" in the file name also
        ' matches. On a match the alternate panel takes TpvPanel's position and replaces it.
        If AppState.DatabaseName.Contains("_TPV") Then
            MelsaRexPanel.Location = TpvPanel.Location
            TpvPanel.Visible = False
            MelsaRexPanel.Visible = True
            CommercialNameLabel.Text = GetDatabaseTitle()
        End If
        ' The coloring key is the executing assembly name joined with this form's type name.
        AppState.ColoringHelper = New Utilidades.Colorear(AppState.MainConnection, AppState.Disk, AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString)
        AppState.ColoringHelper.ColorearFormulario(Me)
        ' ObtenerDimensiones fills _width and _height by reference; CambiarTamaño then scales from
        ' the form's current size to them.
        AppState.Resizer.ObtenerDimensiones(_width, _height)
        AppState.Resizer.CambiarTamaño(Me, Me.Width, Me.Height, _width, _height, False)

        _width = Me.Width
        _height = Me.Height
        asignarColores()
    End Sub
    ''' <summary>
    ''' Copies the four zoom colors into AppState, so it needs ColoringHelper, which is created
    ''' earlier in lanzarPrincipal.
    ''' </summary>
    Private Sub asignarColores()
        AppState.ZoomColor1 = AppState.ColoringHelper.ObtenercolorZoom1
        AppState.ZoomColor2 = AppState.ColoringHelper.ObtenercolorZoom2
        AppState.ZoomColor3 = AppState.ColoringHelper.ObtenercolorZoom3
        AppState.ZoomColor4 = AppState.ColoringHelper.ObtenercolorZoom4
    End Sub
    Private Sub comprobarIdiomaActual()
        If AppState.Language <> "" Then
            AppState.LanguageSetting = New Utilidades.Idiomas()
            AppState.LanguageSetting.TraducirFormulario(AppState.MainConnection, Me)
        End If
    End Sub
    ''' <summary>
    ''' Takes the file name of the connection's DataSource and keeps the first piece of the split.
    ''' For some connection strings it uses the connection's Database property instead. The
    ''' upper-cased result feeds the "_TPV" test and GetDatabaseTitle.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(Path.GetFileName(AppState.MainConnection.DataSource), "")(0)
        If LCase(cn._conexion.ConnectionString).Contains("") Or LCase(cn._conexion.ConnectionString).Contains("") Then nombre = AppState.MainConnection.Database
        Return UCase(nombre)
    End Function
    ''' <summary>
    ''' Opens a separate connection built from the startup path and reads only the first row. If
    ''' there is no row, both outputs stay empty, and the connection is closed either way.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim conexionConfig As Utilidades.ConexionBD
        Dim cadena As String = "" & Application.StartupPath & ""
        Dim conexion As New OleDbConnection(cadena)
        conexion.Open()
        conexionConfig = New Utilidades.ConexionBD(conexion)
        Dim lector As DataTableReader = conexionConfig.ConsultaBD_DataTableReader("")
        If lector.Read() Then
            disco = CStr(lector(""))
            procesador = CStr(lector(""))
        End If
        conexion.Close()
    End Sub
    ''' <summary>
    ''' Se hace al cargar el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Shows the same title that lanzarPrincipal may already have put in CommercialNameLabel.
        Label1.Text = GetDatabaseTitle()
        Me.BackColor = AppState.ColoringHelper.ObtenerColor_Barras
    End Sub


    ''' <summary>
    ''' Evento que se ejecuta al mostrar el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frm_Principal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' On failure the expired-license dialog is shown modally, then the singleton is cleared
        ' and the form closes, whatever the dialog returns.
        If comprobarCaducidad() = False Then
            Dim frmCaducado As New frmModCaducado(AppState.MainConnection, AppState.Disk, AppState.Processor, AppState.Resizer, AppState.Language)
            Dim result As DialogResult = frmCaducado.ShowDialog()
            _instance = Nothing
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' License type 8 always passes; any other type is decided by ComprobarFechas on that type.
    ''' </summary>
    Private Function comprobarCaducidad() As Boolean
        Dim caduc As New Utilidades.Utilidades1(cn, AppState.Disk, AppState.Processor, AppState.DatabaseName, System.Windows.Forms.Application.StartupPath)
        Dim licenciaTipo As String = caduc.ObtenerTipoLic()
        comprobarCaducidad = True
        If licenciaTipo <> 8 Then
            comprobarCaducidad = caduc.ComprobarFechas(licenciaTipo)
        End If
    End Function
    ''' <summary>
    ''' Select Case takes the first matching branch only; if no branch matches, DatabaseName is
    ''' returned unchanged.
    ''' </summary>
    Friend Function GetDatabaseTitle() As String
        Dim titulo As String = AppState.DatabaseName
        Select Case titulo
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
            Case ""
                titulo = ""
        End Select
        Return titulo
    End Function
    ''' <summary>
    ''' Covers every way of closing, so Instance never returns a closed form.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _instance = Nothing
    End Sub

#End Region

#Region "Controladores de eventos"

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Builds the path from TitleLabel's text, lower-cased with spaces removed, e.g. "Mi App"
        ' gives "\Apps\miapp\frm_Principal.exe"; the program is launched only if that file exists.
        If System.IO.File.Exists(Application.StartupPath & "\Apps\" & LCase(Replace(TitleLabel.Text, " ", "")) & "\frm_Principal.exe") Then
            Process.Start(Application.StartupPath & "\Apps\" & LCase(Replace(TitleLabel.Text, " ", "")) & "\frm_Principal.exe")
        End If
    End Sub

    Private Sub Bandera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlagPictureBox.Click
        ' Opens the regional settings form without waiting, passing it the shared state.
        Dim ConfReg As New ConfRegional.frm_Principal(AppState.MainConnection, AppState.Disk, AppState.Processor, AppState.Resizer, AppState.Language)
        ConfReg.Show()
    End Sub

    ''' <summary>
    ''' salimos de la aplicación
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmd_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        _instance = Nothing
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both main buttons share this handler. It records the sender, places the secondary buttons
    ''' while they are hidden, and starts the slide.
    ''' </summary>
    Private Sub cmd_btn_XInterv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfigButton.Click, CalculateButton.Click
        botonPulsado = sender
        ColocarBotonesSecundarios()
        MoveTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' PercentButton is right-aligned with ConfigButton, and IntervalButton takes the same left
    ''' edge. For Calculate they stack above ConfigButton, e.g. Config.Top 300 with heights of 40
    ''' gives Percent.Top 253 and Interval.Top 206. For Config they stack below, with Interval 7 and
    ''' Percent a further 10 pixels down.
    ''' </summary>
    Public Overloads Sub ColocarBotonesSecundarios()
        PercentButton.Visible = False
        IntervalButton.Visible = False
        PercentButton.Left = ConfigButton.Left + ConfigButton.Width - PercentButton.Width
        IntervalButton.Left = PercentButton.Left
        Select Case botonPulsado.Name
            Case CalculateButton.Name
                PercentButton.Top = ConfigButton.Top - 7 - PercentButton.Height
                IntervalButton.Top = PercentButton.Top - 7 - IntervalButton.Height
            Case ConfigButton.Name
                IntervalButton.Top = ConfigButton.Top + ConfigButton.Height + 7
                PercentButton.Top = IntervalButton.Top + IntervalButton.Height + 10
        End Select
    End Sub
    ''' <summary>
    ''' Each tick moves CalculateButton one pixel. For Calculate it rises until its bottom clears
    ''' Interval.Top - 3, then snaps there, e.g. Interval.Top 206 and height 40 give Top 163. For
    ''' Config it falls until its bottom passes Config.Top - 3, then snaps back to that line. Only
    ''' after the snap are the secondary buttons shown.
    ''' </summary>
    Private Sub MoverBotones(sender As Object, e As EventArgs) Handles MoveTimer.Tick
        Select Case botonPulsado.Name
            Case CalculateButton.Name
                If (CalculateButton.Top + CalculateButton.Height) < (IntervalButton.Top - 3) Then
                    MoveTimer.Enabled = False
                    CalculateButton.Top = IntervalButton.Top - 3 - CalculateButton.Height
                    PercentButton.Visible = True
                    IntervalButton.Visible = True
                Else
                    CalculateButton.Top -= 1
                End If
            Case ConfigButton.Name
                If (CalculateButton.Top + CalculateButton.Height) > (ConfigButton.Top - 3) Then
                    MoveTimer.Enabled = False
                    CalculateButton.Top = ConfigButton.Top - 3 - CalculateButton.Height
                    PercentButton.Visible = True
                    IntervalButton.Visible = True
                Else
                    CalculateButton.Top += 1
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Shared by both secondary buttons, so leaving either one hides the help box.
    ''' </summary>
    Private Sub cmd_btn_XInterv_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles IntervalButton.MouseLeave, PercentButton.MouseLeave
        HelpTextBox.Text = ""
        HelpTextBox.Visible = False
    End Sub
    ''' <summary>
    ''' The text depends on the last main button pressed, not on the button under the mouse.
    ''' </summary>
    Private Sub cmd_btn_XInterv_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles IntervalButton.MouseMove
        Select Case botonPulsado.Name
            Case CalculateButton.Name
                HelpTextBox.Text = "Presione aquí para calcular"
            Case ConfigButton.Name
                HelpTextBox.Text = "Presione aquí para insertar" & vbCr & "un nuevo intervalo " & vbCr & "de ventas"
        End Select
        HelpTextBox.Visible = True
    End Sub
    Private Sub cmd_btn_XPorc_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PercentButton.MouseMove
        Select Case botonPulsado.Name
            Case CalculateButton.Name
                HelpTextBox.Text = "Presione aquí para " & vbCr & "calcular por % sobre ventas"
            Case ConfigButton.Name
                HelpTextBox.Text = "Presione aquí para insertar" & vbCr & "un nuevo intervalo " & vbCr & "de ventas"
        End Select
        HelpTextBox.Visible = True
    End Sub

    'Crear nuevo intervalo
    Private Sub btn_NuevoInter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IntervalButton.Click
        'Obtenemos la ventana del seleccionEmpleados
        Dim _formSeleEmp As New frmSeleccionEmpleados
        ' Nothing opens unless the employee selection dialog returns OK. Calculate opens
        ' frmCalculo with False, and Config opens the interval configuration for the chosen
        ' employee.
        If (_formSeleEmp.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim formCalculo As frmCalculo
            Dim formConfInt As frmConfXIntervalos
            Select Case botonPulsado.Name
                Case CalculateButton.Name
                    formCalculo = frmCalculo.Instance(_formSeleEmp.emp, False)
                    formCalculo.Show()
                Case ConfigButton.Name
                    formConfInt = frmConfXIntervalos.Instance(_formSeleEmp.emp)
                    formConfInt.Show()
            End Select
        End If
    End Sub


    Private Sub cmd_btn_XPorc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PercentButton.Click
        ' Calculate asks for an employee and opens frmCalculo with True. Config opens the
        ' percentage configuration directly, without any employee selection.
        Select Case botonPulsado.Name
            Case CalculateButton.Name
                Dim _formSeleEmp As New frmSeleccionEmpleados
                If (_formSeleEmp.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Dim formCalculo As frmCalculo = frmCalculo.Instance(_formSeleEmp.emp, True)
                    formCalculo.Show()
                End If
            Case ConfigButton.Name
                Dim formConfXPorcent As frmConfXPorcentaje = frmConfXPorcentaje.Instance
                formConfXPorcent.Show()
        End Select
    End Sub

#End Region

#Region "Eventos del Formulario"

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles TitleLabel.Click
        ' Clicking the title reveals the executing assembly's name in DllLabel.
        DllLabel.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name()
        DllLabel.Visible = True
    End Sub
#End Region

End Class
