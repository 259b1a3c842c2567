Imports System.Data.OleDb
Imports Utilidades

Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Pasado el intervalo, OnLanguageTimerTick pliega la lista de idiomas bajo los botones de zoom.
        tmrIdiomas.Enabled = True
    End Sub

#Region "Pantallas de este programa"
    Private Sub OpenImport(sender As Object, e As EventArgs) Handles Button1.Click, Button3.Click
        Dim frm As New frmImportacion(_connection, _companyName, _appPath, _resizer, _appLanguage, Me.Location, Me.Size)
        Dim resultado As DialogResult = frm.ShowDialog()
    End Sub

    Private Sub ShowTitleBarInfo(sender As Object, e As EventArgs) Handles Button2.Click, ImagenTitulo.Click
        Dim frm As New frmAvisoQuitarTB(_connection, _companyName, _appPath, _resizer, _appLanguage, Me.Location, Me.Size)
        Dim resultado As DialogResult = frm.ShowDialog()
    End Sub
#End Region

#Region "Colores"
    ''' <summary>
    ''' Cada muestra (txt_colorN) y su número (Lb_colorN) eligen el esquema N para las pantallas.
    ''' </summary>
    Private Sub SelectColorScheme(sender As Object, e As EventArgs) Handles Lb_color1.Click, Lb_color2.Click, Lb_color3.Click, Lb_color4.Click, Lb_color5.Click, Lb_color6.Click, Lb_color7.Click, Lb_color8.Click, Lb_color9.Click, Lb_color10.Click, Lb_color11.Click, Lb_color12.Click, Lb_color13.Click, Lb_color14.Click, Lb_color15.Click, Lb_color16.Click,
            txt_color1.Click, txt_color2.Click, txt_color3.Click, txt_color4.Click, txt_color5.Click, txt_color6.Click, txt_color7.Click, txt_color8.Click, txt_color9.Click, txt_color10.Click, txt_color11.Click, txt_color12.Click, txt_color13.Click, txt_color14.Click, txt_color15.Click, txt_color16.Click
        Dim esquema As Integer = CInt(Replace(Replace(CType(sender, Control).Name, "Lb_color", ""), "txt_color", ""))
        _colorPalette.Indicecol = esquema - 1
        _colorPalette.ColorearFormulario(Me)
        Panel4.BackColor = Color.White
        ' Colorear el formulario también pinta las muestras; se vuelven a poner sus colores.
        coloresfondo()
        lb_color_actual.Text = esquema
    End Sub
#End Region

#Region "Chk"
    Private Sub OnDoubleNumberingChanged(sender As Object, e As EventArgs) Handles chkDobleNumeracion.CheckedChanged
        ' Los datos de boleta solo se ven con la doble numeración, como los deja CargarCheckDobleNumeracion.
        Label23.Visible = chkDobleNumeracion.Checked
        Label26.Visible = chkDobleNumeracion.Checked
        txtUltBoleta.Visible = chkDobleNumeracion.Checked
        txtBoletaInicial.Visible = chkDobleNumeracion.Checked
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnElectronicInvoiceChanged(sender As Object, e As EventArgs) Handles chkTicketBai.CheckedChanged, chkVeriFactu.CheckedChanged
        ' Con TicketBai o VeriFactu no hay doble numeración (la misma regla que al cargar); al
        ' desmarcarla, OnDoubleNumberingChanged oculta los datos de boleta.
        If chkTicketBai.Checked = True Or
           chkVeriFactu.Checked = True Then
            chkDobleNumeracion.Checked = False
            chkDobleNumeracion.Visible = False
        End If
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnCorrectiveInvoicesChanged(sender As Object, e As EventArgs) Handles chkFacturasRect.CheckedChanged
        ' Al marcarla el usuario (no al cargarla) se pide confirmación; si no responde SI, se desmarca.
        If chkFacturasRect.Checked And _changeModeActive Then
            Dim frm As New frmActivarFactRect(_connection, _companyName, _appPath, _resizer, _appLanguage, Me.Location, Me.Size)
            If frm.ShowDialog() <> DialogResult.OK Then
                chkFacturasRect.Checked = False
            End If
        End If
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OnSqlServerChanged(sender As Object, e As EventArgs) Handles chkSqlServer.CheckedChanged
        ' Los datos del servidor solo se ven con la opción marcada.
        lblServidorSqlServer.Visible = chkSqlServer.Checked
        txtServidorSqlServer.Visible = chkSqlServer.Checked
        cmdAceptarSqlServer.Visible = chkSqlServer.Checked
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub SaveSqlServerName(sender As Object, e As EventArgs) Handles cmdAceptarSqlServer.Click
        ' El nombre del servidor va al fichero del que lo lee MostrarConfiguracion; si no se puede
        ' escribir, la pantalla sigue como estaba (igual que al cargar el logotipo).
        Try
            IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath + Cadena26018, txtServidorSqlServer.Text)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Graba el valor con la orden de actualizar y, si no cambia ninguna fila, con la de insertar
    ''' (las dos llevan el valor en su único "?").
    ''' </summary>
    Private Sub GrabarOpcion(ByVal actualizar As String, ByVal insertar As String, ByVal valor As String)
        Dim comando As New OleDbCommand(actualizar, _connection)
        comando.Parameters.AddWithValue("@valor", valor)
        If comando.ExecuteNonQuery() < 1 Then
            comando = New OleDbCommand(insertar, _connection)
            comando.Parameters.AddWithValue("@valor", valor)
            comando.ExecuteNonQuery()
        End If
    End Sub
#End Region

#Region "Ayudas"
    Private Sub ShowStockBlockHelp(sender As Object, e As MouseEventArgs) Handles chkBloqueoSinStock.MouseMove
        txtHelp.Text = "Opción para impedir la venta de los artículos que no tienen stock suficiente."
    End Sub

    Private Sub ShowBlindCloseHelp(sender As Object, e As MouseEventArgs) Handles chkCierreCiego.MouseMove
        txtHelp.Text = "Opción para hacer el cierre de caja a ciegas: se cuenta el dinero sin ver el importe que debería haber, y después se muestra la diferencia."
    End Sub

    Private Sub ShowCorrectiveInvoicesHelp(sender As Object, e As MouseEventArgs) Handles chkFacturasRect.MouseMove
        txtHelp.Text = "Opción para que cada factura rectificativa tenga su propia serie y se cree una factura por cada rectificativa."
    End Sub

    Private Sub ShowSqlServerHelp(sender As Object, e As MouseEventArgs) Handles chkSqlServer.MouseMove
        txtHelp.Text = "Opción para trabajar con la base de datos en un servidor SQL Server. Escriba el nombre del servidor y pulse Aceptar."
    End Sub
#End Region

#Region "Botones"
    Private Sub ClearLogo(sender As Object, e As EventArgs) Handles cmdNoImagen.Click
        ' Sin imagen ni ruta en Tag, guardar_datos deja vacío el logotipo.
        piclogo.Image = Nothing
        piclogo.Tag = ""
        If _changesAllowed Then
            If _changeModeActive Then
                ModoCambios()
            End If
        End If
    End Sub

    Private Sub OpenAiAssistant(sender As Object, e As EventArgs) Handles cmdAsistenteIA.Click
        Dim frm As AsistenteIA.frm_AsistenteIA = AsistenteIA.frm_AsistenteIA.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenSmartDrawer(sender As Object, e As EventArgs) Handles cmdCajonInteligente.Click
        Dim frm As CajonInteligente.frm_CajonInteligente = CajonInteligente.frm_CajonInteligente.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenYearEndClose(sender As Object, e As EventArgs) Handles cmdCierreAño.Click
        Dim frm As CierreAño.frm_CierreAño = CierreAño.frm_CierreAño.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenQrCode(sender As Object, e As EventArgs) Handles cmdCodigoQR.Click
        Dim frm As CodigoQR.frm_CodigoQR = CodigoQR.frm_CodigoQR.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenLabels(sender As Object, e As EventArgs) Handles cmdEtiqueta.Click
        Dim frm As Etiquetas.frm_Etiquetas = Etiquetas.frm_Etiquetas.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenInvoiceNotes(sender As Object, e As EventArgs) Handles cmdObsFactura.Click
        Dim frm As Facturas.frm_ObsFactura = Facturas.frm_ObsFactura.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub

    Private Sub OpenDataProtection(sender As Object, e As EventArgs) Handles cmdProteccion.Click
        Dim frm As ProteccionDatos.frm_ProteccionDatos = ProteccionDatos.frm_ProteccionDatos.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub
#End Region

End Class
