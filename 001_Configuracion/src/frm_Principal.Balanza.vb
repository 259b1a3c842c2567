' Event handlers for a settings form that turn selling with a scale on or off and choose one of
' two barcode check boxes, check_code128 or check_ean13. Each choice is written through
' _connectionDb to tbl_configuracion as a row named balanza, code128 or ean13, with a value of '1'
' or '0'. The two barcode boxes stay exclusive because each handler unchecks the other, which runs
' the other handler before the first one finishes. The file also handles help text, the
' pedirEmpleado setting and the color of the label text.
Imports Utilidades

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private Sub OnScaleCheckChanged(sender As Object, e As EventArgs) Handles chkBalanza.CheckedChanged
        venderConBalanza = chkBalanza.Checked
        ' The row is deleted by name and then inserted again. Checked stores
        ' valor_configuracion='1' and unchecked stores '0'.
        _connectionDb.Delete_BD_Local("tbl_configuracion", _migrationPath, _isMigrated, "nombre='balanza'")
        _connectionDb.Insert_BD_Local("tbl_configuracion", "valor_configuracion='" & IIf(venderConBalanza, "1", "0") & "',visible='0',nombre='balanza'", _migrationPath, _isMigrated, "")

        ' Unchecking check_code128 here raises OnCode128Changed, which rewrites the stored barcode
        ' rows before this handler goes on.
        If codigoean13 = True Then
            check_code128.Checked = False
        End If
        If codigoean13 = True Then
            codigocode128 = False
        End If

        ' The barcode boxes and their labels are shown only while selling with the scale is
        ' enabled.
        If venderConBalanza = True Then
            check_code128.Visible = True
            check_ean13.Visible = True
            Label28.Visible = True
            Label29.Visible = True
        Else
            check_code128.Visible = False
            check_ean13.Visible = False
            Label28.Visible = False
            Label29.Visible = False
            Label29.Visible = False
        End If
    End Sub


    Private Sub ShowScalePanel(sender As Object, e As EventArgs) Handles cb_balanza.Click
        ' The scale data is loaded before the panel is shown at 0,0. The main buttons and
        ' cb_balanza stay hidden until ConfirmScaleSettings shows them again.
        CargardatosBalanza()
        cmd_Generales.Visible = False
        cmd_Otros.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        fr_balanza.Location = fr_Otros.Location
        fr_balanza.Top = 0
        fr_balanza.Left = 0
        fr_botones.Visible = False
        fr_balanza.Visible = True
        cb_balanza.Visible = False
    End Sub

    Private Sub ConfirmScaleSettings(sender As Object, e As EventArgs) Handles bt_salir_balanza.Click
        ' With the scale enabled, the panel stays open and shows a message until a barcode box is
        ' checked. Otherwise it closes straight away.
        If chkBalanza.Checked = True Then
            If Not check_code128.Checked And Not check_ean13.Checked Then
                Dim result As MsgBoxResult = MsgBox("Seleccione algún código de barras")
            ElseIf check_code128.Checked Or check_ean13.Checked Then
                fr_balanza.Visible = False
                fr_botones.Visible = True
                cmd_Generales.Visible = True
                cmd_Otros.Visible = True
                Button1.Visible = True
                Button2.Visible = True
                cb_balanza.Visible = True
            End If
        Else
            fr_balanza.Visible = False
            fr_botones.Visible = True
            cmd_Generales.Visible = True
            cmd_Otros.Visible = True
            Button1.Visible = True
            Button2.Visible = True
            cb_balanza.Visible = True
        End If
    End Sub

    Private Sub OnCode128Changed(sender As Object, e As EventArgs) Handles check_code128.CheckedChanged
        codigocode128 = check_code128.Checked
        ' Unchecking check_ean13 raises OnEan13Changed, which stores ean13='0' before this handler
        ' resumes.
        If codigocode128 = True Then
            codigoean13 = False
            check_ean13.Checked = False
        End If
        ' Both barcode rows are deleted before the insert, so the handler that finishes last
        ' decides what is kept. For example, checking check_code128 while check_ean13 is checked
        ' writes ean13='0' in the nested handler. These deletes then remove that row, and only
        ' code128='1' remains.
        _connectionDb.Delete_BD_Local("tbl_configuracion", _migrationPath, _isMigrated, "nombre='code128'")
        _connectionDb.Delete_BD_Local("tbl_configuracion", _migrationPath, _isMigrated, "nombre='ean13'")

        _connectionDb.Insert_BD_Local("tbl_configuracion", "valor_configuracion='" & IIf(codigocode128, "1", "0") & "',visible='0',nombre='code128'", _migrationPath, _isMigrated, "")
    End Sub

    Private Sub OnEan13Changed(sender As Object, e As EventArgs) Handles check_ean13.CheckedChanged
        codigoean13 = check_ean13.Checked
        If codigoean13 = True Then
            check_code128.Checked = False
        End If

        If codigoean13 = True Then
            codigocode128 = False
        End If

        ' Here too the outer handler writes last. Checking check_ean13 while check_code128 is
        ' checked first stores code128='0' from the nested handler, which these deletes clear
        ' before ean13='1' is inserted.
        _connectionDb.Delete_BD_Local("tbl_configuracion", _migrationPath, _isMigrated, "nombre='code128'")
        _connectionDb.Delete_BD_Local("tbl_configuracion", _migrationPath, _isMigrated, "nombre='ean13'")

        _connectionDb.Insert_BD_Local("tbl_configuracion", "valor_configuracion='" & IIf(codigoean13, "1", "0") & "',visible='0',nombre='ean13'", _migrationPath, _isMigrated, "")
    End Sub

    Private Sub OnScaleInfoClick(sender As Object, e As EventArgs) Handles Label27.Click

    End Sub

    Private Sub ShowScaleInfo(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Label27 and bt_cerrar are shown and hidden together, so the close button appears only
        ' with the info text.
        Label27.Visible = True
        bt_cerrar.Visible = True
    End Sub

    Private Sub HideScaleInfo(sender As Object, e As EventArgs) Handles bt_cerrar.Click
        Label27.Visible = False
        bt_cerrar.Visible = False
    End Sub

    Private Sub ShowAskEmployeeHelp(sender As Object, e As MouseEventArgs) Handles ChkPedirEmpleado.MouseMove
        ' The help text is set again on every mouse move over ChkPedirEmpleado.
        txtHelp.Text = "Opción para activar o desactivar la obligación de iniciar sesión al iniciar el sistema PV. Esta opción NO DEBERÍA DESACTIVARSE nunca."
    End Sub

    Private Sub SaveEmployeeSetting(sender As Object, e As EventArgs) Handles ChkPedirEmpleado.CheckedChanged
        Dim id_Configuracion As Integer = _connectionDb.GrabacionBD("select * from tbl_configuracion where nombre='pedirEmpleado'")
        ' Unlike the scale rows, this setting is changed with an update. It therefore takes effect
        ' only if a row named pedirEmpleado already exists.
        Dim result As Integer = _connectionDb.GrabacionBD("update tbl_configuracion set valor_configuracion='" & IIf(ChkPedirEmpleado.Checked = True, "1", "0") & "',visible='0' where nombre='pedirEmpleado'")
    End Sub


    Public Sub colorearLetraLabelColores()
        ' All sixteen Lb_color labels get the same text color from _colorPalette.
        Lb_color1.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color2.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color3.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color4.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color5.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color6.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color7.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color8.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color9.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color10.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color11.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color12.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color13.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color14.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color15.ForeColor = _colorPalette.Obtenercolorletra
        Lb_color16.ForeColor = _colorPalette.Obtenercolorletra
    End Sub

End Class
