' Wires up the buttons, check boxes and option buttons of this settings form. Clicks switch
' between the two panels, open other configuration forms built from the shared connection, company
' name, path, resizer and language fields, or write a setting to the database. Mouse moves put a
' looked-up help text into txtHelp. Option and check changes call ModoCambios only when both
' _changesAllowed and _changeModeActive are True, but chkConteoCierre writes straight through
' _connectionDb. ConfigureVisibilityByLicense shows and hides controls based on _helpText,
' _accessLevel and the connection string, so it must run after those fields and _connectionDb are
' set.
Imports Utilidades
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports Utilidades.Traductor
Imports CopiaSeguridad
Imports System.Runtime.InteropServices
Imports AppStartup

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the other-settings panel and hides the general one; ShowGeneralPanel does the reverse,
    ''' so only one frame is visible after either click.
    ''' </summary>
    Private Sub ShowOtherPanel(sender As Object, e As EventArgs) Handles cmd_Otros.Click
        fr_Otros.Visible = True
        fr_Generales.Visible = False

    End Sub

    Private Sub ShowGeneralPanel(sender As Object, e As EventArgs) Handles cmd_Generales.Click
        fr_Otros.Visible = False
        fr_Generales.Visible = True
    End Sub


#Region "Botones de Ayuda"
    ''' <summary>
    ''' Help handlers run on every MouseMove over their control and rewrite txtHelp each time.
    ''' Nothing here clears the text when the pointer leaves, so it stays until another control
    ''' replaces it.
    ''' </summary>
    Private Sub ShowPrintersHelp(sender As Object, e As MouseEventArgs) Handles cmdImpresoras.MouseMove
        txtHelp.Text = StringLookup.GetString(31081)
    End Sub

    Private Sub ShowIncidentsHelp(sender As Object, e As MouseEventArgs) Handles cmdIncidencias.MouseMove
        txtHelp.Text = StringLookup.GetString(31136)
    End Sub

    Private Sub ShowPermissionsHelp(sender As Object, e As MouseEventArgs) Handles cmdPermisos.MouseMove
        txtHelp.Text = StringLookup.GetString(31396)
    End Sub

    Private Sub ShowPasswordChangeHelp(sender As Object, e As MouseEventArgs) Handles cmdPWDireccion.MouseMove
        txtHelp.Text = StringLookup.GetString(31572)
    End Sub

    Private Sub ShowTicketLayoutHelp(sender As Object, e As MouseEventArgs) Handles cmdTicket.MouseMove
        txtHelp.Text = StringLookup.GetString(31665)
    End Sub

    Private Sub ShowTicketBoxHelp(sender As Object, e As MouseEventArgs) Handles cmdConfCajetin.MouseMove
        txtHelp.Text = StringLookup.GetString(31807)
    End Sub

    Private Sub ShowLanguagesHelp(sender As Object, e As MouseEventArgs) Handles cmdIdiomas.MouseMove
        txtHelp.Text = StringLookup.GetString(31878)
    End Sub

    Private Sub ShowContractHelp(sender As Object, e As MouseEventArgs) Handles cmdContratro.MouseMove
        txtHelp.Text = StringLookup.GetString(31971)
    End Sub

    Private Sub ShowViewerHelp(sender As Object, e As MouseEventArgs) Handles cmdConfigVisor.MouseMove
        txtHelp.Text = StringLookup.GetString(32167)
    End Sub

#End Region

#Region "ComboBox's"

#Region "Tamaño letra"
    ''' <summary>
    ''' Shared by three text boxes. Each key press's character is replaced by whatever
    ''' textoSoloNumeros returns for it, so that method decides which keys reach the box. A new
    ''' Comprobaciones is created on every key press.
    ''' </summary>
    Private Sub FilterNumericKey(sender As Object, e As KeyPressEventArgs) Handles txtNumCopias.KeyPress, txtNumFacInicial.KeyPress, txtNumRectInicial.KeyPress
        Dim Comprobaciones As New Comprobaciones
        e.KeyChar = Comprobaciones.textoSoloNumeros(e.KeyChar)
    End Sub


#End Region


#End Region


#Region "Botones"

#Region "Generales"

#Region "Cambiar imagen"
    ''' <summary>
    ''' Clicking the picture itself and clicking the default-image button both open the same file
    ''' chooser.
    ''' </summary>
    Private Sub OnLogoButtonClick(sender As Object, e As EventArgs) Handles piclogo.Click, cmdImgDefecto.Click
        'Abrimos la ventana que permite buscar la imagen
        SelectLogoImage()
    End Sub

    Private Sub SelectLogoImage()
        Dim QueFichero As New OpenFileDialog()
        ' Establecer el titulo
        QueFichero.Title = StringLookup.GetString(32234)
        ' Establecer el directorio inical (opcional)
        QueFichero.InitialDirectory = Application.StartupPath & StringLookup.GetString(23320)
        ' Establecer el filtro (opcional)
        QueFichero.Filter = StringLookup.GetString(32297)
        ' Establece el filtro seleccionado por defecto
        QueFichero.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing elsewhere does not change later relative paths.
        QueFichero.RestoreDirectory = True
        If QueFichero.ShowDialog() = DialogResult.OK Then
            Dim Fichero As String
            Fichero = QueFichero.FileName

            ' The chosen path is stored in Tag before Load reads the image from disk, so the
            ' control keeps both the picture and the file it came from.
            If Fichero.Length > 0 Then
                piclogo.Tag = Fichero
                piclogo.Load(Fichero)
                ' ModoCambios is called only when both flags are True. A logo picked while either
                ' flag is False still replaces the picture but leaves the change mode alone.
                If _changesAllowed Then
                    If _changeModeActive Then
                        ModoCambios()
                    End If
                End If

            End If
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Uses the same two-flag gate as the logo chooser: a change made while either flag is False is
    ''' applied to the control without calling ModoCambios.
    ''' </summary>
    Private Sub OnAnimationsChanged(sender As Object, e As EventArgs) Handles chkAnimaciones.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If

    End Sub

#Region "Chk y Opt buttons"
    ''' <summary>
    ''' An option button raises CheckedChanged both when it is checked and when it is unchecked.
    ''' Switching from optNoIncluido to optIncluido therefore runs this handler and
    ''' OnTaxExcludedChanged, calling ModoCambios twice when the gate is open.
    ''' </summary>
    Private Sub OnTaxIncludedChanged(sender As Object, e As EventArgs) Handles optIncluido.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnTaxExcludedChanged(sender As Object, e As EventArgs) Handles optNoIncluido.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    ''' <summary>
    ''' optTickets, optFacturas and optAlbaran behave the same way: each switch between them fires
    ''' two handlers.
    ''' </summary>
    Private Sub OnTicketsChanged(sender As Object, e As EventArgs) Handles optTickets.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnInvoicesChanged(sender As Object, e As EventArgs) Handles optFacturas.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnDeliveryNotesChanged(sender As Object, e As EventArgs) Handles optAlbaran.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves nine check boxes, all under the same two-flag gate.
    ''' </summary>
    Private Sub OnOptionChanged(sender As Object, e As EventArgs) Handles chkVariosPrecios.CheckedChanged, chkPrivacidad.CheckedChanged, chkEspDinDep.CheckedChanged, chkContraseñas.CheckedChanged, chkBloqueoSinStock.CheckedChanged, chkCajaDiaria.CheckedChanged, chkNoCambiarFechaVenta.CheckedChanged, chkActivarFiltroTerminal.CheckedChanged, chkCierreCiego.CheckedChanged
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub
#End Region


#End Region

#Region "Otros"

    ''' <summary>
    ''' The regional settings form is obtained through Instance with the shared fields and shown
    ''' modelessly, so this form stays usable while it is open.
    ''' </summary>
    Private Sub OpenRegionalSettings(sender As Object, e As EventArgs) Handles cmdConfRegional.Click
        Dim frmConfRegional As ConfRegional.frm_Principal
        frmConfRegional = ConfRegional.frm_Principal.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frmConfRegional.Show()
    End Sub

    ''' <summary>
    ''' The backup dialog is modal, and its result is read before it is disposed. An OK result
    ''' closes this form with OK as well, passing that outcome to whatever opened it.
    ''' </summary>
    Private Sub OpenBackupDialog(sender As Object, e As EventArgs) Handles cmdCopiaSeguridad.Click
        Dim CopiaSeg As New CopiaSeguridad.frm_copiaSeguridad(_connection, _companyName, _appPath, _resizer, _appLanguage)
        Dim res As DialogResult = CopiaSeg.ShowDialog()
        CopiaSeg.Dispose()
        If res = DialogResult.OK Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Compares _helpText with looked-up strings. Some tests need exact equality (=) and others
    ''' only a substring (Contains), so one value can pass one test and fail another. Or does not
    ''' short-circuit, so every lookup in a condition is evaluated.
    ''' </summary>
    Private Sub ConfigureVisibilityByLicense()
        If _helpText = StringLookup.GetString(12887) Or _helpText.Contains(StringLookup.GetString(22070)) Or
            _helpText.Contains(StringLookup.GetString(12847)) Or _helpText.Contains(StringLookup.GetString(22036)) Or
            _helpText.Contains(StringLookup.GetString(12828)) Or _helpText.Contains(StringLookup.GetString(12872)) Or
            _helpText.Contains(StringLookup.GetString(21957)) Or _helpText.Contains(StringLookup.GetString(22029)) Or
            _helpText.Contains(StringLookup.GetString(21978)) Or _helpText.Contains(StringLookup.GetString(32467)) Or
            _helpText.Contains(StringLookup.GetString(32488)) Or _helpText.Contains(StringLookup.GetString(12925)) Or
            _helpText.Contains(StringLookup.GetString(21995)) Or _helpText.Contains(StringLookup.GetString(22012)) Or
            _helpText.Contains(StringLookup.GetString(32507)) Then
            ' The button for deleting test data appears only when a listed text matches and
            ' HaEliminadoDatosPrueba finds no row.
            If HaEliminadoDatosPrueba() = False Then
                cmdEliminarDatosPrueba.Visible = True
            End If
        End If
        ' Hides chkEspDinDep and its speech control when any of four texts appears. Access level 8
        ' hides the same pair further down.
        If _helpText.Contains(StringLookup.GetString(32467)) Or _helpText.Contains(StringLookup.GetString(32488)) Or
            _helpText.Contains(StringLookup.GetString(12872)) Or _helpText.Contains(StringLookup.GetString(32507)) Then
            chkEspDinDep.Visible = False
            LocucionVozMini2.Visible = False
        End If
        ' cmdHorario is shown only when none of the three texts appear. This method never hides
        ' it.
        If Not _helpText.Contains(StringLookup.GetString(32467)) And Not _helpText.Contains(StringLookup.GetString(32488)) And
            Not _helpText.Contains(StringLookup.GetString(12872)) Then
            cmdHorario.Visible = True
        End If
        ' The cash-count box is made visible before its state is loaded. Loading can change
        ' Checked, which runs SaveCashCountSetting and writes to the database.
        chkConteoCierre.Visible = True
        LocucionVozMini6.Visible = True
        CargarCheckConteoCierreCaja()
        ' cmdFacturas is hidden for five texts. Here 22036 must match exactly, while in the first
        ' condition of this method it only had to be contained.
        If _helpText.Contains(StringLookup.GetString(12887)) Or _helpText.Contains(StringLookup.GetString(22070)) Or
            _helpText.Contains(StringLookup.GetString(12847)) Or _helpText = StringLookup.GetString(22036) Or
            _helpText.Contains(StringLookup.GetString(32507)) Then
            cmdFacturas.Visible = False
        End If
        ' Access level 8 hides this pair regardless of _helpText.
        If _accessLevel = 8 Then
            chkEspDinDep.Visible = False
            LocucionVozMini2.Visible = False
        End If
        ' The stock-lock box is shown for nine texts. In this test 12887 needs an exact match.
        If _helpText.Contains(StringLookup.GetString(32467)) Or _helpText.Contains(StringLookup.GetString(32488)) Or
            _helpText.Contains(StringLookup.GetString(12872)) Or _helpText.Contains(StringLookup.GetString(12847)) Or
            _helpText.Contains(StringLookup.GetString(32507)) Or _helpText.Contains(StringLookup.GetString(22036)) Or
            _helpText.Contains(StringLookup.GetString(12828)) Or _helpText = StringLookup.GetString(12887) Or
            _helpText.Contains(StringLookup.GetString(22070)) Then
            chkBloqueoSinStock.Visible = True
            LocucionVozMini9.Visible = True
        End If
        ' The connection string is lowercased before the search, so a looked-up fragment matches
        ' only if it is itself lowercase. When either fragment is found, Button1 and the backup
        ' button are hidden, and cmd_Otros moves to Button1's place to fill the gap.
        If LCase(_connection.ConnectionString).Contains(StringLookup.GetString(3023)) _
            Or LCase(_connection.ConnectionString).Contains(StringLookup.GetString(3032)) Then
            Button1.Visible = False
            cmd_Otros.Location = Button1.Location
            cmdCopiaSeguridad.Visible = False
        End If

        ' The blind-close box is always made visible and then has its state loaded.
        chkCierreCiego.Visible = True
        CargarCheckConteoCierreCiego()
    End Sub
    ''' <summary>
    ''' Returns True when the looked-up query yields at least one row. The reader is closed before
    ''' returning on both outcomes.
    ''' </summary>
    Public Function HaEliminadoDatosPrueba() As Boolean
        Dim tabla As DataTableReader = _connectionDb.ConsultaBD_DataTableReader(StringLookup.GetString(32526))
        Dim Res As Boolean = False
        If tabla.Read Then
            Res = True
        End If
        tabla.Close()
        Return Res
    End Function

#Region "Impresoras"
    ''' <summary>
    ''' Printer setup is fetched through Instance and shown modelessly, like the other settings
    ''' forms.
    ''' </summary>
    Private Sub OpenPrinterSettings(sender As Object, e As EventArgs) Handles cmdImpresoras.Click
        Dim Impresoras As Ticket.frmAltaImpresoras
        Impresoras = Ticket.frmAltaImpresoras.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        Impresoras.Show()
    End Sub
#End Region

    ''' <summary>
    ''' No flag gate applies here: every change writes immediately. The first statement runs
    ''' unchanged each time. The second is built from three looked-up pieces, with the middle one
    ''' chosen by Checked; for example, checked gives 32804 + 22479 + 10185, and unchecked gives
    ''' 32804 + 28094 + 10185.
    ''' </summary>
    Private Sub SaveCashCountSetting(sender As Object, e As EventArgs) Handles chkConteoCierre.CheckedChanged
        _connectionDb.GrabacionBD(StringLookup.GetString(32674))
        _connectionDb.GrabacionBD(StringLookup.GetString(32804) &
                                  IIf(chkConteoCierre.Checked, StringLookup.GetString(22479), StringLookup.GetString(28094)) &
                                  StringLookup.GetString(10185))
    End Sub

    Private Sub ShowCashCountHelp(sender As Object, e As MouseEventArgs) Handles chkConteoCierre.MouseMove
        txtHelp.Text = StringLookup.GetString(32954)
    End Sub

    Private Sub ShowPasswordsHelp(sender As Object, e As MouseEventArgs) Handles chkContraseñas.MouseMove
        txtHelp.Text = StringLookup.GetString(33568)
    End Sub


    Private Sub ShowDynamicDepartmentsHelp(sender As Object, e As MouseEventArgs) Handles chkEspDinDep.MouseMove
        txtHelp.Text = StringLookup.GetString(33758)
    End Sub

    Private Sub ShowPrivacyHelp(sender As Object, e As MouseEventArgs) Handles chkPrivacidad.MouseMove
        txtHelp.Text = StringLookup.GetString(33938)
    End Sub


    Private Sub ShowDailyCashHelp(sender As Object, e As MouseEventArgs) Handles chkCajaDiaria.MouseMove
        txtHelp.Text = StringLookup.GetString(34174)
    End Sub

    Private Sub ShowTerminalFilterHelp(sender As Object, e As MouseEventArgs) Handles chkActivarFiltroTerminal.MouseMove
        txtHelp.Text = StringLookup.GetString(34444)
    End Sub

#End Region

#End Region


#Region "Otro Menu - OLD"

    Private Sub OpenTicketBoxSettings(sender As Object, e As EventArgs) Handles cmdConfCajetin.Click
        Dim confcajetin As Ticket.frm_ConfCajetin
        confcajetin = Ticket.frm_ConfCajetin.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        confcajetin.Show()
    End Sub


    Private Sub OpenLanguageSettings(sender As Object, e As EventArgs) Handles cmdIdiomas.Click
        Dim idioma As CambioIdiomas.frm_Idiomas
        idioma = CambioIdiomas.frm_Idiomas.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        idioma.Show()
    End Sub

    Private Sub OpenContractSettings(sender As Object, e As EventArgs) Handles cmdContratro.Click
        ' The notice replaces the contract form only when _helpText exactly equals the looked-up
        ' text and the access level is not 1; level 1 always reaches the form. The notice is
        ' modal, so the user must close it first.
        If _helpText = StringLookup.GetString(12887) And Not _accessLevel = 1 Then
            Dim Aviso As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Aviso.ShowDialog()
        Else
            Dim contrato As frm_ContratoConfi
            contrato = frm_ContratoConfi.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            contrato.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same gate as OpenContractSettings: an exact _helpText match without access level 1
    ''' gets the notice instead of the incidents form.
    ''' </summary>
    Private Sub OpenIncidents(sender As Object, e As EventArgs) Handles cmdIncidencias.Click
        If _helpText = StringLookup.GetString(12887) And Not _accessLevel = 1 Then
            Dim Aviso As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Aviso.ShowDialog()
        Else
            Dim frmIncidencias As Incidencias.frm_Incidencias
            frmIncidencias = Incidencias.frm_Incidencias.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frmIncidencias.Show()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same gate as OpenContractSettings. Otherwise the withdrawals form is fetched
    ''' through Instance and shown modelessly.
    ''' </summary>
    Private Sub OpenWithdrawals(sender As Object, e As EventArgs) Handles cmdRetiradas.Click
        If _helpText = StringLookup.GetString(12887) And Not _accessLevel = 1 Then
            Dim Aviso As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim res As DialogResult = Aviso.ShowDialog()
        Else
            Dim frmRetiradas As Retiradas.frm_Retiradas
            frmRetiradas = Retiradas.frm_Retiradas.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frmRetiradas.Show()
        End If

    End Sub

    ''' <summary>
    ''' A True result opens frm_Facturas. A False result, including the case where the query returns
    ''' no row, opens frm_RegistroFacturas instead.
    ''' </summary>
    Private Sub OpenInvoices(sender As Object, e As EventArgs) Handles cmdFacturas.Click
        If Me.IsInvoiceRegistryEnabled() Then
            Dim frmFacturas As Facturas.frm_Facturas
            frmFacturas = Facturas.frm_Facturas.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frmFacturas.Show()
        Else
            Dim frmRegistro As Facturas.frm_RegistroFacturas
            frmRegistro = Facturas.frm_RegistroFacturas.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frmRegistro.Show()
        End If

    End Sub

    ''' <summary>
    ''' Reads the first row of the looked-up query and converts the named column with CBool. With no
    ''' row the result is False. The reader is closed on both branches before returning.
    ''' </summary>
    Private Function IsInvoiceRegistryEnabled() As Boolean
        Dim DatosBase As DataTableReader = _connectionDb.ConsultaBD_DataTableReader(StringLookup.GetString(34718))
        If DatosBase.Read Then
            IsInvoiceRegistryEnabled = CBool(DatosBase.Item(StringLookup.GetString(34789)))
            DatosBase.Close()
            Return IsInvoiceRegistryEnabled
        Else
            DatosBase.Close()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the same gate as OpenContractSettings, leading either to the notice or to the prices
    ''' form.
    ''' </summary>
    Private Sub OpenPrices(sender As Object, e As EventArgs) Handles cmdPrecios.Click
        If _helpText = StringLookup.GetString(12887) And Not _accessLevel = 1 Then
            Dim Aviso As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim res As DialogResult = Aviso.ShowDialog()
        Else
            Dim frmPrecios As Precios.frm_Precios
            frmPrecios = Precios.frm_Precios.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frmPrecios.Show()
        End If
    End Sub

#End Region

End Class
