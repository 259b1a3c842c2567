' Shows a panel of save and cancel buttons when a settings text box changes while both change
' flags are set, and resets each box's palette color when it loses focus. Cancelling hides the
' panel and redisplays the settings; saving does the same only when guardar_datos returns True, so
' a failed save leaves the panel open.
Imports Utilidades

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private Sub ApplyTextBoxColor(sender As Object, e As EventArgs) Handles txtNumCopias.LostFocus, txtNumFacInicial.LostFocus, txtEmail.LostFocus, txtTelefono.LostFocus, txtCIF.LostFocus, txtCP.LostFocus, txtProvincia.LostFocus, txtPoblacion.LostFocus, txtDireccion.LostFocus, txtnombre.LostFocus, txtBoletaInicial.LostFocus
        ' sender is typed Object, so BackColor is resolved by late binding at run time.
        sender.BackColor = _colorPalette.ObtenercolorTextBox
    End Sub
    Private Sub OnSettingsChanged(sender As System.Object, e As System.EventArgs) Handles txtUltimoNum.TextChanged, txtNumFacInicial.TextChanged, txtEmail.TextChanged, txtTelefono.TextChanged, txtCIF.TextChanged, txtCP.TextChanged, txtProvincia.TextChanged, txtPoblacion.TextChanged, txtDireccion.TextChanged, txtnombre.TextChanged, txtBoletaInicial.TextChanged, txtUltBoleta.TextChanged, txtUltimoRect.TextChanged, txtNumRectInicial.TextChanged
        ' If either flag is False, edits leave the panel's visibility unchanged.
        If _changesAllowed = True Then
            If _changeModeActive = True Then
                ModoCambios()
            End If
        End If
    End Sub

    Sub ModoCambios()
        ' Places the panel at the top, left-aligned with cmdCopiaSeguridad.
        fm_boton.Top = 0
        fm_boton.Left = cmdCopiaSeguridad.Left
        fm_boton.Visible = True
    End Sub

    Private Sub OnCancelClick(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click
        HidePanelAndShowSettings()
    End Sub
    Private Sub HidePanelAndShowSettings()
        fm_boton.Visible = False
        MostrarConfiguracion()
    End Sub
    Private Sub OnSaveClick(sender As System.Object, e As System.EventArgs) Handles cmdAceptar.Click
        If guardar_datos() = True Then
            HidePanelAndShowSettings()
        End If
    End Sub

End Class
