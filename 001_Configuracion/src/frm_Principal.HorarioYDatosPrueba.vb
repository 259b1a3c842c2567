' Handles the main form's configuration buttons: some open other forms, and two swap the button
' area for an inline panel, one to edit a time window stored in the Usuarios table and one to
' delete test data. Each show handler hides cmd_Generales, cmd_Otros, Button1, Button2, fr_botones
' and LocucionVoz1, and its cancel or accept path makes that same set visible again, so a control
' added to one side must be added to the other. The schedule panel must be filled by LoadSchedule
' before it is shown, because SaveSchedule writes back whatever the text boxes hold.
Imports System.Data.OleDb

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Evento_Click_que_abre_formularios"

    'Formulario CAMBIO PWD DIRECCION
    Private Sub OnPasswordChangeClick(sender As Object, e As EventArgs) Handles cmdPWDireccion.Click
        ' When _helpText equals translation 490 and the access level is not 1, a modal notice
        ' opens in place of the requested form; the permissions and viewer buttons use the same
        ' check.
        If _helpText = FuncionesGlobales.Traduccion(490) And _accessLevel <> 1 Then
            Dim frm As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)

            Dim resultado As DialogResult = frm.ShowDialog
        Else
            Dim frm As frm_CambioPWDireccion
            ' The form comes from a shared Instance factory and is shown modeless, unlike the
            ' forms opened with ShowDialog.
            frm = frm_CambioPWDireccion.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
            frm.Show()
        End If
    End Sub


    Private Sub ValidateNumCopias(sender As Object, e As EventArgs
                                         ) Handles txtNumCopias.TextChanged
        ' Setting Text here raises TextChanged again, and the nested call sees "1". So for an
        ' empty or zero entry, ModoCambios can run twice while both flags are set.
        If (txtNumCopias.Text.Length = 0) Or (txtNumCopias.Text = "0") Then
            txtNumCopias.Text = "1"
        End If
        ' Change mode is applied only when changes are allowed and change mode is active.
        If _changesAllowed = True Then
            If _changeModeActive = True Then
                ModoCambios()
            End If
        End If
    End Sub

#End Region

    Private Sub OpenTicketSelection(sender As Object, e As EventArgs) Handles cmdTicket.Click
        Dim frm As Ticket.frmSelDisTicket = Ticket.frmSelDisTicket.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub


#Region "Evento_Click_del_frame_que_no_ve_usuario"

    Private Sub ShowScheduleOptions(sender As Object, e As EventArgs) Handles cmdHorario.Click
        ' The text boxes are filled first, so the panel never shows values left from an earlier
        ' edit.
        LoadSchedule()
        cmd_Generales.Visible = False
        cmd_Otros.Visible = False
        Button1.Visible = False
        Button2.Visible = False

        ' The schedule frame takes the position of fr_Otros.
        frHorario.Location = fr_Otros.Location
        fr_botones.Visible = False
        frHorario.Visible = True
        LocucionVoz1.Visible = False
    End Sub

    Private Sub HideScheduleOptions(sender As Object, e As EventArgs) Handles cmdCancelarHorario.Click
        frHorario.Visible = False
        fr_botones.Visible = True
        cmd_Generales.Visible = True
        cmd_Otros.Visible = True
        Button1.Visible = True
        Button2.Visible = True
        LocucionVoz1.Visible = True


    End Sub
    Sub LoadSchedule()
        Dim SQL As String
        Dim Rs As DataTableReader

        ' The IdUsuario value is _companyName and _appPath joined together; SaveSchedule builds
        ' the same key.
        SQL = "SELECT *  FROM Usuarios WHERE IdUsuario = " & _companyName & _appPath & ";"
        Rs = _connectionDb.ConsultaBD_DataTableReader(SQL)

        ' Only the first matching row is read. With no row, the window defaults to from 00:01
        ' until 00:00.
        If Rs.Read Then

            'Inicializa
            txtDesde.Text = "00"
            txtDesdeMinutos.Text = "01"
            ' An empty field keeps the defaults. Otherwise the value goes through CDate and is
            ' split into a two-digit hour and minute, so 9:05 becomes "09" and "05".
            If Rs("Desde").ToString.Length > 0 Then
                txtDesde.Text = Format(CDate(Rs("Desde")), "HH")
                txtDesdeMinutos.Text = Format(CDate(Rs("Desde")), "mm")
            End If

            txtHasta.Text = "00"
            txtHastaMinutos.Text = "00"
            If Rs("Hasta").ToString.Length > 0 Then
                txtHasta.Text = Format(CDate(Rs("Hasta")), "HH")
                txtHastaMinutos.Text = Format(CDate(Rs("Hasta")), "mm")
            End If

        Else
            txtDesde.Text = "00"
            txtHasta.Text = "00"

            txtDesdeMinutos.Text = "01"
            txtHastaMinutos.Text = "00"
        End If
        ' The reader is closed whether or not a row was found.
        Rs.Close()

    End Sub

    Private Sub SaveSchedule(sender As Object, e As EventArgs) Handles cmdAceptarHorario.Click
        ' Builds a text such as Desde = "08:30". Any double quote typed in the boxes is doubled so
        ' it cannot end the literal early.
        Dim SQL As String = "Desde = " & Chr(34) & QuoteLiteralText(txtDesde.Text & ":" & txtDesdeMinutos.Text) & Chr(34)
        SQL = SQL & ",Hasta = " & Chr(34) & QuoteLiteralText(txtHasta.Text & ":" & txtHastaMinutos.Text) & Chr(34)

        Dim Donde As String = "IdUsuario = " & _companyName & _appPath & ";"
        ' The assignment list and the key condition are passed separately; the remaining arguments
        ' are fixed for this call.
        Call _connectionDb.Update_BD_Local("Usuarios", SQL, "", False, Donde, False, "", "", "", -1)

        ' Restores the same controls that HideScheduleOptions restores.
        frHorario.Visible = False
        fr_botones.Visible = True
        cmd_Generales.Visible = True
        cmd_Otros.Visible = True
        Button1.Visible = True
        Button2.Visible = True
        LocucionVoz1.Visible = True
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing; otherwise each double quote is doubled, so a"b becomes
    ''' a""b.
    ''' </summary>
    Private Shared Function QuoteLiteralText(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace(Chr(34), Chr(34) & Chr(34))
    End Function

    Private Sub OpenUserPermissions(sender As Object, e As EventArgs) Handles cmdPermisos.Click
        If _helpText = FuncionesGlobales.Traduccion(490) And _accessLevel <> 1 Then
            Dim frm As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim resultado As DialogResult = frm.ShowDialog
        Else
            Dim frm As New PermisosUsuarios.frmPrincipal(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim resultado As DialogResult = frm.ShowDialog
        End If
    End Sub

    Private Sub OpenViewer(sender As Object, e As EventArgs) Handles cmdConfigVisor.Click
        If _helpText = FuncionesGlobales.Traduccion(490) And _accessLevel <> 1 Then
            Dim frm As New Avisos.frmModCaducado(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim resultado As DialogResult = frm.ShowDialog
        Else
            Dim frm As New Visor.frmPrincipal(_connection, _companyName, _appPath, _resizer, _appLanguage)
            Dim resultado As DialogResult = frm.ShowDialog()
        End If
    End Sub

    Private Sub ShowDeleteTestData(sender As Object, e As EventArgs) Handles cmdEliminarDatosPrueba.Click
        cmd_Generales.Visible = False
        cmd_Otros.Visible = False
        ' The panel is moved to the top-left corner of the form rather than to another frame's
        ' position.
        frEliminarDatosPrueba.Top = 0
        frEliminarDatosPrueba.Left = 0
        fr_botones.Visible = False
        Button1.Visible = False
        Button2.Visible = False

        frEliminarDatosPrueba.Visible = True
        LocucionVoz1.Visible = False
    End Sub
    Private Sub HideDeleteTestData(sender As Object, e As EventArgs) Handles cmdCancelarEliminarDatosPrueba.Click
        frEliminarDatosPrueba.Visible = False
        fr_botones.Visible = True
        cmd_Generales.Visible = True
        cmd_Otros.Visible = True
        Button1.Visible = True
        Button2.Visible = True
        LocucionVoz1.Visible = True
    End Sub
    Private Sub OnDeleteTestDataClick(sender As Object, e As EventArgs) Handles cmdAceptarEliminarDatosPrueba.Click
        ' A separate connection object is built over the existing connection so the electronic
        ' invoicing checks can run.
        Dim Conexion2 As New FacturacionElectronicaPV.ConexionNet(_connectionDb._conexion)
        ' If either electronic invoicing setting is active, deletion is refused and the panel
        ' closes. Or evaluates both checks every time.
        If FacturacionElectronicaPV.FuncionesComunes.TieneActivadoVeriFactu(Conexion2) Or FacturacionElectronicaPV.FuncionesComunes.TieneActivadoTicketbai(Conexion2) Then
            MsgBox("No es posible borrar facturas electrónicas o tener configuración para generar facturas electrónicas. Si desea borrar facturas electrónicas haga una copia de seguridad de la base de datos y póngase en contacto con el soporte técnico", vbInformation, "Eliminar datos de prueba")
            HideDeleteTestData(Me.cmdCancelarEliminarDatosPrueba, e)

        Else
            ' Deletion runs only when neither setting is active; the panel then closes the same
            ' way as cancel.
            EliminarDatosPrueba()
            HideDeleteTestData(Me.cmdCancelarEliminarDatosPrueba, e)
            LocucionVoz1.Visible = True
        End If
    End Sub


#End Region


End Class
