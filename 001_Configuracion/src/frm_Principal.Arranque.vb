' Builds and fills the settings form at startup: a constructor opens the report and database
' connections, then on load the form reads the license and database name. It then shows or hides
' option controls and loads saved settings from the Identificacion, migracion, Tarifas,
' Configuracion, Opciones and Rectificativas tables. The Cargar methods reset their control before
' querying and read only the first row returned. The reader-based methods depend on _connectionDb,
' which OnFormLoad rebuilds from _connection before PantallaInicial runs. Later steps depend on
' earlier ones: the printer name must be loaded before printer-based visibility is decided, and
' the TicketBai and VeriFactu boxes before double numbering.
Imports System.Data.OleDb
Imports Utilidades


Partial Public Class frm_Principal
    Inherits Form

    Private _isMigrated As Boolean = False
    Private _migrationPath As String = ""
    Private _lastValue As String = ""
    Private _changesAllowed As Boolean = True
    Private _changeModeActive As Boolean = False
    Private _currentLanguage As String = ""
    Public venderConBalanza As Boolean = False
    ''' <summary>
    ''' Barcode defaults are EAN-13 on and Code 128 off until other code changes them.
    ''' </summary>
    Public codigoean13 As Boolean = True
    Public codigocode128 As Boolean = False
    ''' <summary>
    ''' Holds "TEXTO" only until Cargaridentificacionregional replaces it with the stored name or
    ''' "IDFiscal".
    ''' </summary>
    Private _fiscalIdName As String = "TEXTO"
    ''' <summary>
    ''' Stays empty when Identificacion has no row or a null Impresora, so the "crddp" tests in
    ''' PantallaInicial then hide the TicketBai and VeriFactu controls.
    ''' </summary>
    Private _printerName As String = ""
    Private _loadedCorrectiveInvoices As Boolean = False
    Private _loadedTicketBai As Boolean = False
    Private _loadedFirstInvoiceNumber As Long = 1
    Private _loadedTaxIncluded As Boolean = False
    Private _loadedVeriFactu As Boolean = False
    Private _initialVariables As New Utilidades.VariablesIniciales

    ''' <summary>
    ''' Takes an already open connection and a language from the caller. _diskProc is a plain
    ''' concatenation with no separator added, so any separator must already be in one of the two
    ''' parts.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, idiomaTrad As String)

        _connection = conexion
        _companyName = disco
        _appPath = proc
        _diskProc = _companyName & _appPath
        _appLanguage = idiomaTrad
        _resizer = tamaño
        AbroConexionInformes()

        _helpText = obtenerNombreBD() ''Nombre BBDD
        lanzarPrincipal()

        ' Translation runs only for a language that is not exactly "Espanol"; any other spelling
        ' or casing is translated.
        If _appLanguage <> "Espanol" Then
            _languages = New Idiomas
            _languages.TraducirFormulario(_connection, Me)
        End If

    End Sub

    ''' <summary>
    ''' Opens its own connection through ConexionBD.AbrirConexion and uses the OleDbConnection it
    ''' exposes. The language is then read from the database rather than passed in.
    ''' </summary>
    Public Sub New()
        AppStartup.StartupLoader.LoadStartupValues(_companyName, _appPath)
        _diskProc = _companyName & _appPath
        AbroConexionInformes()
        _connectionDb = Utilidades.ConexionBD.AbrirConexion
        _connection = _connectionDb._conexion
        ' The resizer is built from the new connection, so it must come after _connection is set.
        _resizer = New Utilidades.Redimensionar(_connection, _companyName, _appPath)
        _helpText = obtenerNombreBD() ''Nombre BBDD
        lanzarPrincipal()
        LoadLanguageFromDatabase()
    End Sub


    ''' <summary>
    ''' Only the first Identificacion row is used. If the table is empty, the label shows "IDFiscal"
    ''' and the printer name keeps its previous value.
    ''' </summary>
    Public Sub Cargaridentificacionregional()
        Dim strConsulta1 As String
        Dim registrosidentificacion As DataTableReader

        strConsulta1 = "SELECT * FROM Identificacion"
        registrosidentificacion = _connectionDb.ConsultaBD_DataTableReader(strConsulta1)
        If registrosidentificacion.Read = True Then
            _fiscalIdName = IIf(IsDBNull(registrosidentificacion.Item("NombreFiscal")), "IDFiscal", registrosidentificacion.Item("NombreFiscal"))
            _printerName = IIf(IsDBNull(registrosidentificacion.Item("Impresora")), "", registrosidentificacion.Item("Impresora"))
        Else
            _fiscalIdName = "IDFiscal"
        End If
        registrosidentificacion.Close()
        lblIdFiscal.Text = _fiscalIdName
    End Sub

    Public Sub CargarDatosMigracion()
        Dim rs As DataTableReader
        Dim str As String = "SELECT * FROM migracion"

        ' Reset first so that an empty migracion table, a null or empty Configurado, or any value
        ' other than "Ninguno" or "TPV" leaves the form marked not migrated with an empty path.
        _migrationPath = "" : _isMigrated = False
        rs = _connectionDb.ConsultaBD_DataTableReader(str)
        If rs.Read Then
            If IsDBNull(rs.Item("Configurado")) Then
                _isMigrated = False : _migrationPath = ""
            Else

                ' These tests are independent Ifs on the same value, so at most one of them
                ' matches. Only "Ninguno" and "TPV" mark the form migrated and copy Ruta as the
                ' path.
                If rs.Item("Configurado") = "" Then
                    _isMigrated = False : _migrationPath = ""
                End If
                If rs.Item("Configurado") = "Ninguno" Then
                    _isMigrated = True
                    _migrationPath = rs.Item("Ruta")
                End If
                If rs.Item("Configurado") = "TPV" Then
                    _isMigrated = True
                    _migrationPath = rs.Item("Ruta")
                End If
            End If
        End If
        rs.Close()
    End Sub

    Private Sub CancelAndClose(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Salir.Click
        ' DialogResult is set before Close, so a caller using ShowDialog receives Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load


        ' Rebuilds the query wrapper around _connection, so the reader methods called from
        ' PantallaInicial work with either constructor.
        _connectionDb = New Utilidades.ConexionBD(_connection)
        _utilities = New Utilidades1(_connectionDb, _companyName, _appPath, _helpText, Application.StartupPath)
        _accessLevel = _utilities.ObtenerTipoLic
        ' A name containing both "spTPV" and "Gratificaciones" ends with the Gratificaciones logo,
        ' because that test runs second.
        If _helpText.Contains("spTPV") Then
            piclogo.Image = picTPV.Image
            piclogo.ErrorImage = picTPV.Image
        End If
        If _helpText.Contains("Gratificaciones") Then
            piclogo.Image = PicGrati.Image
            piclogo.ErrorImage = PicGrati.Image
        End If
        PantallaInicial()

    End Sub

    Public Sub PantallaInicial()

        ' fr_Generales sits directly under its button, and fr_Otros shares the same spot but
        ' starts hidden, so only one panel shows at a time.
        fr_Generales.Top = cmd_Generales.Top + cmd_Generales.Height
        fr_Generales.Left = 0

        fr_Otros.Location = fr_Generales.Location
        fr_Otros.Visible = False


        ConfigureVisibilityByLicense()

        CargarDatosMigracion()


        MostrarConfiguracion()

        ' This must run before the printer checks below, because _printerName is only filled here.
        Cargaridentificacionregional()


        ' spTPV and Gratificaciones databases never show the invoice section. For other databases,
        ' IsInvoiceRegistryEnabled decides whether lblTapaFacturas covers cmdFacturas, placed 2 px
        ' lower and 1 px to the right of it.
        If _helpText.Contains("spTPV") Or _helpText.Contains("Gratificaciones") Then
            Frame4.Visible = False
            lblTapaFacturas.Visible = False
            cmdFacturas.Visible = False
        Else
            If IsInvoiceRegistryEnabled() = True Then
                lblTapaFacturas.Top = cmdFacturas.Top + 2
                lblTapaFacturas.Left = cmdFacturas.Left + 1
                lblTapaFacturas.Visible = False
                cmdFacturas.Visible = True
            Else
                lblTapaFacturas.Top = cmdFacturas.Top + 2
                lblTapaFacturas.Left = cmdFacturas.Left + 1
                lblTapaFacturas.Visible = True
                cmdFacturas.Visible = False
            End If
        End If


        ' Later tests can show the label button again. For example, "spOviedo" contains "Oviedo",
        ' so the label button is hidden here, then shown again by the exact-name test below.
        If _helpText.Contains("Oviedo") Or _helpText.Contains("Xixon") Or _helpText.Contains("Segovia") Or _helpText.Contains("Mostoles") Or _helpText.Contains("Icod") Then
            optAlbaran.Visible = False
            cmdEtiqueta.Visible = False
        End If
        If _helpText.Contains("ElPuerto") Then cmdEtiqueta.Visible = True


        If _helpText = "spTPV" Or _helpText = "spInmobiliaria" Or _helpText = "SpIcod" Or _helpText = "spSegovia" Or _helpText = "spOviedo" Or _helpText = "spXixon" Or _helpText = "spOtraBD" Then
            cb_balanza.Visible = True
            cmdEtiqueta.Visible = True
            cmdCierreAño.Visible = True
        End If

        ' The comparison ignores case, so "CRDDP" also counts. VeriFactu is offered only for this
        ' printer, and TicketBai only for it when the database is neither Gratificaciones nor
        ' WifreeHotel.
        If _printerName.ToLower = "crddp" Then
            chkVeriFactu.Visible = True

            If _helpText.Contains("Gratificaciones") Or _helpText = "WifreeHotel" Then
                chkTicketBai.Visible = False
                LocucionVozMini11.Visible = False
            Else
                chkTicketBai.Visible = True
                LocucionVozMini11.Visible = True
            End If
        Else
            chkTicketBai.Visible = False
            LocucionVozMini11.Visible = False
            chkVeriFactu.Visible = False
        End If
        ' With the crddp printer, the corrective-invoice option and its voice button are always
        ' hidden, whatever the database.
        If _printerName.ToLower = "crddp" Then
            chkFacturasRect.Visible = False
            LocucionVozMini12.Visible = False
        End If

        ' Runs before the voice buttons below read their frame color from _colorPalette.
        coloresfondo()

        ' Each voice button is placed 20 px left of the password checkbox and 5 px below the top
        ' of the checkbox it belongs to, so the buttons line up in one column.
        LocucionVozMini1.Top = chkContraseñas.Top + 5
        LocucionVozMini1.Left = chkContraseñas.Left - 20
        LocucionVozMini1.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini2.Left = LocucionVozMini1.Left
        LocucionVozMini2.Top = chkEspDinDep.Top + 5
        LocucionVozMini2.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini3.Left = LocucionVozMini1.Left
        LocucionVozMini3.Top = chkPrivacidad.Top + 5
        LocucionVozMini3.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini4.Left = LocucionVozMini1.Left
        LocucionVozMini4.Top = chkCajaDiaria.Top + 5
        LocucionVozMini4.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini5.Left = LocucionVozMini1.Left
        LocucionVozMini5.Top = chkVariosPrecios.Top + 5
        LocucionVozMini5.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini6.Left = LocucionVozMini1.Left
        LocucionVozMini6.Top = chkConteoCierre.Top + 5
        LocucionVozMini6.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini7.Left = LocucionVozMini1.Left
        LocucionVozMini7.Top = chkCierreCiego.Top + 5
        LocucionVozMini7.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini8.Left = LocucionVozMini1.Left
        LocucionVozMini8.Top = chkActivarFiltroTerminal.Top + 5
        LocucionVozMini8.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini9.Left = LocucionVozMini1.Left
        LocucionVozMini9.Top = chkBloqueoSinStock.Top + 5
        LocucionVozMini9.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini10.Left = LocucionVozMini1.Left
        LocucionVozMini10.Top = ChkPedirEmpleado.Top + 5
        LocucionVozMini10.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini11.Left = LocucionVozMini1.Left
        LocucionVozMini11.Top = chkTicketBai.Top + 5
        LocucionVozMini11.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

        LocucionVozMini12.Left = LocucionVozMini1.Left
        LocucionVozMini12.Top = chkFacturasRect.Top + 5
        LocucionVozMini12.ColorFondoBoton = _colorPalette.ObtenerColor_MarcoBoton

    End Sub

    ''' <summary>
    ''' Three stages run in order, and later ones override earlier ones. Tariff '99' turns double
    ''' numbering on and shows its fields. A matching printer hides it all. A checked TicketBai or
    ''' VeriFactu box hides it too. For example, tariff 99 with printer "Virtual PrintManag" ends
    ''' unchecked and hidden.
    ''' </summary>
    Public Sub CargarCheckDobleNumeracion()
        Dim strconsu As String
        Dim rs As DataTableReader

        chkDobleNumeracion.Checked = False
        strconsu = "SELECT Cod_Tarifa FROM Tarifas WHERE Cod_Tarifa='99'"
        rs = _connectionDb.ConsultaBD_DataTableReader(strconsu)
        If rs.Read Then
            chkDobleNumeracion.Checked = True
            Label23.Visible = True
            Label26.Visible = True
            txtUltBoleta.Visible = True
            txtBoletaInicial.Visible = True
        Else
            ' With no tariff 99, only the checkbox is hidden; the labels and text boxes keep
            ' whatever visibility they already had.
            chkDobleNumeracion.Visible = False
        End If
        rs.Close()

        Dim strB As String = "SELECT * FROM Configuracion"
        rs = _connectionDb.ConsultaBD_DataTableReader(strB)
        If rs.Read Then
            If Not IsDBNull(rs("Impresora")) Then
                ' LCase makes the printer match ignore case. A null Impresora skips this stage.
                If LCase(rs.Item("Impresora")) = "impre. com cop" _
                    Or LCase(rs.Item("Impresora")) = "virtual printmanag" Then
                    chkDobleNumeracion.Checked = False
                    Label23.Visible = False
                    Label26.Visible = False
                    txtUltBoleta.Visible = False
                    txtBoletaInicial.Visible = False
                    chkDobleNumeracion.Visible = False
                End If
            End If
        End If
        rs.Close()
        ' Reads the current check state, so the TicketBai and VeriFactu boxes must be loaded
        ' before this method is called.
        If chkTicketBai.Checked = True Or
           chkVeriFactu.Checked = True Then
            chkDobleNumeracion.Checked = False
            Label23.Visible = False
            Label26.Visible = False
            txtUltBoleta.Visible = False
            txtBoletaInicial.Visible = False
            chkDobleNumeracion.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Only the exact text "Si" in the first Opciones row checks the box. Null, empty, "si" or "SI"
    ''' leave it unchecked.
    ''' </summary>
    Public Sub CargarCheckConteoCierreCaja()
        Dim strConsulta1 As String
        Dim registros As DataTableReader

        chkConteoCierre.Checked = False
        strConsulta1 = "SELECT * FROM Opciones"
        registros = _connectionDb.ConsultaBD_DataTableReader(strConsulta1)
        If registros.Read Then
            If Not IsDBNull(registros.Item("ConteoCierreCaja")) Then
                If registros.Item("ConteoCierreCaja").ToString.Length > 0 Then
                    If registros.Item("ConteoCierreCaja").ToString = "Si" Then
                        chkConteoCierre.Checked = True
                    End If
                End If
            End If
        End If
        registros.Close()
    End Sub
    ''' <summary>
    ''' Uses the same rule as the cash count: only an exact "Si" in CierreCiego checks the box.
    ''' </summary>
    Public Sub CargarCheckConteoCierreCiego()
        Dim strConsulta1 As String
        Dim registros As DataTableReader

        chkCierreCiego.Checked = False
        strConsulta1 = "SELECT * FROM Opciones"
        registros = _connectionDb.ConsultaBD_DataTableReader(strConsulta1)
        If registros.Read Then
            If Not IsDBNull(registros.Item("CierreCiego")) Then
                If registros.Item("CierreCiego").ToString.Length > 0 Then
                    If registros.Item("CierreCiego").ToString = "Si" Then
                        chkCierreCiego.Checked = True
                    End If
                End If
            End If
        End If
        registros.Close()
    End Sub

    ''' <summary>
    ''' Reads the ConteoCierreCaja column of the first Rectificativas row. The box is checked only
    ''' for an exact "Si".
    ''' </summary>
    Public Sub CargarCheckFacturasRect()
        Dim sql As String
        Dim rs As DataTableReader

        chkFacturasRect.Checked = False
        sql = "SELECT * FROM Rectificativas"
        rs = _connectionDb.ConsultaBD_DataTableReader(sql)
        If rs.Read Then
            If Not IsDBNull(rs.Item("ConteoCierreCaja")) Then
                If rs.Item("ConteoCierreCaja").ToString.Length > 0 Then
                    If rs.Item("ConteoCierreCaja").ToString = "Si" Then
                        chkFacturasRect.Checked = True
                    End If
                End If
            End If
        End If
        rs.Close()
    End Sub

End Class
