Imports System.Drawing
Imports Utilidades

''' <summary>
''' Exercises the other tasks of the configuration screen. Controls that may be hidden are clicked
''' through Lanzar, and modal dialogs are answered by Contestador.
''' </summary>
<TestFixture>
Public Class TrabajosPantallaTests
    Inherits BaseDatosPrueba

    <Test>
    Public Sub UnaMuestraDeColorEligeSuEsquema()
        Dim frm = AbrirPantalla()
        ' Clicking swatch 3 picks its scheme. Its back colour is kept so the test can come back to
        ' it later.
        Lanzar(frm.txt_color3, "OnClick")
        Dim fondo3 As Color = frm.BackColor
        Lanzar(frm.Lb_color5, "OnClick")
        Assert.AreNotEqual(fondo3, frm.BackColor)
        ' The label should show the number of the chosen scheme, and swatches 1 and 2 should keep
        ' different colours.
        Assert.AreEqual("5", frm.lb_color_actual.Text)
        Assert.AreNotEqual(frm.txt_color1.BackColor, frm.txt_color2.BackColor)
        ' Picking scheme 3 again must give back the same colour, so a scheme always maps to the
        ' same colours.
        Lanzar(frm.txt_color3, "OnClick")
        Assert.AreEqual(fondo3, frm.BackColor)
    End Sub

    <Test>
    Public Sub ElRotuloDelZoom2CambiaElEsquema()
        Dim frm = AbrirPantalla()
        Dim antes As Color = frm.BackColor
        ' The test expects this label, like the swatches, to change the colour scheme.
        Lanzar(frm.LblInfo_Zoom2, "OnClick")
        Assert.AreNotEqual(antes, frm.BackColor)
    End Sub

    <Test>
    Public Sub AlMostrarseSePliegaLaListaDeIdiomas()
        ' The screen is built directly instead of through AbrirPantalla, so that the timer
        ' interval can be set to 10 ms before Show starts it.
        Dim frm As New frm_Principal(Cn._conexion, "0", "1", New Redimensionar(Cn._conexion, "0", "1"), "Espanol")
        frm.tmrIdiomas.Interval = 10
        frm.Show()
        Dim limite As Date = Date.Now.AddSeconds(3)
        ' Messages are pumped until Frame4's height reaches lbIdiomas.Top - 1, or until 3 seconds
        ' pass.
        While frm.Frame4.Height <> frm.lbIdiomas.Top - 1 AndAlso Date.Now < limite
            Application.DoEvents()
        End While
        Assert.AreEqual(frm.lbIdiomas.Top - 1, frm.Frame4.Height)
    End Sub

    <Test>
    Public Sub LaDobleNumeracionMuestraLosDatosDeBoleta()
        Ejecutar("INSERT INTO Tarifas (Cod_Tarifa) VALUES ('99')")
        Dim frm = AbrirPantalla()
        ' Unticking should hide the boleta start field and show fm_boton. Ticking again should
        ' bring the field back.
        frm.chkDobleNumeracion.Checked = False
        Assert.IsFalse(frm.txtBoletaInicial.Visible)
        Assert.IsTrue(frm.fm_boton.Visible)
        frm.chkDobleNumeracion.Checked = True
        Assert.IsTrue(frm.txtBoletaInicial.Visible)
    End Sub

    <Test>
    Public Sub LasImpresorasSinBoletasQuitanLaDobleNumeracion()
        Ejecutar("INSERT INTO Tarifas (Cod_Tarifa) VALUES ('99')")
        ' With this printer stored next to a tariff, the test expects double numbering to load
        ' unticked and its field hidden.
        Ejecutar("INSERT INTO Configuracion (Impresora) VALUES ('Impre. com Cop')")
        Dim frm = AbrirPantalla()
        Assert.IsFalse(frm.chkDobleNumeracion.Checked)
        Assert.IsFalse(frm.txtBoletaInicial.Visible)
    End Sub

    <Test>
    Public Sub GuardarSinLasOpcionesQuitaSusPermisosYNoRepiteFilas()
        Ejecutar("INSERT INTO Tarifas (Cod_Tarifa) VALUES ('99')")
        ' All four permissions start out allowed.
        Ejecutar("INSERT INTO Permisos_Usuarios (codigo_Permiso, PermitidoVer) VALUES ('ESDIa', 1), ('ESDIe', 1), ('TICKETB', 1), ('VERIFACTU', 1)")
        Dim frm = AbrirPantalla()
        ' Saving twice checks that the second save adds no rows.
        For guardado As Integer = 1 To 2
            frm.chkDobleNumeracion.Checked = False
            frm.cmdAceptar.PerformClick()
        Next
        ' The test expects ESDIa to stay allowed and the other three permissions to be turned off.
        Assert.AreEqual(True, Valor("SELECT PermitidoVer FROM Permisos_Usuarios WHERE codigo_Permiso='ESDIa'"))
        For Each permiso As String In {"ESDIe", "TICKETB", "VERIFACTU"}
            Assert.AreEqual(False, Valor("SELECT PermitidoVer FROM Permisos_Usuarios WHERE codigo_Permiso='" & permiso & "'"), permiso)
        Next
        ' Each option row must exist exactly once after the two saves.
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM VarGlobal WHERE Nom_VarGlobal='Opcion_TicketBai'"))
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM VarGlobal WHERE Nom_VarGlobal='Opcion_VeriFactu'"))
    End Sub

    <Test>
    Public Sub TicketBaiQuitaLaDobleNumeracion()
        Ejecutar("INSERT INTO Tarifas (Cod_Tarifa) VALUES ('99')")
        Dim frm = AbrirPantalla()
        ' The test expects ticking TicketBai to untick double numbering, hide its field, and show
        ' fm_boton.
        frm.chkTicketBai.Checked = True
        Assert.IsFalse(frm.chkDobleNumeracion.Checked)
        Assert.IsFalse(frm.txtBoletaInicial.Visible)
        Assert.IsTrue(frm.fm_boton.Visible)
    End Sub

    <Test>
    Public Sub SqlServerMuestraLosDatosDelServidor()
        Dim frm = AbrirPantalla()
        ' The SQL Server controls are on the panel that cmd_Otros opens.
        frm.cmd_Otros.PerformClick()
        Assert.IsFalse(frm.txtServidorSqlServer.Visible)
        frm.chkSqlServer.Checked = True
        Assert.IsTrue(frm.txtServidorSqlServer.Visible)
        Assert.IsTrue(frm.cmdAceptarSqlServer.Visible)
        Assert.IsTrue(frm.fm_boton.Visible)
    End Sub

    <Test>
    Public Sub FacturasRectificativasConfirmadasSeGuardanYSeCargan()
        Dim frm = AbrirPantalla()
        frm.cmd_Otros.PerformClick()
        ' In the frmActivarFactRect dialog, Contestador presses cmdAceptar. Contestados holds the
        ' type names of the forms it answered.
        Using contestador As New Contestador("cmdAceptar")
            ' Ticking the box opens the confirmation as a modal. Its message loop lets
            ' Contestador's timer tick and press the button, so the dialog has been answered by
            ' the time this assignment returns.
            frm.chkFacturasRect.Checked = True
            Assert.IsTrue(frm.chkFacturasRect.Checked)
            Assert.Contains("frmActivarFactRect", contestador.Contestados)
            frm.cmdAceptar.PerformClick()
        End Using
        ' The test expects the choice to be stored in Rectificativas and in VarGlobal, and a newly
        ' opened screen to load it ticked.
        Assert.AreEqual("Si", Valor("SELECT ConteoCierreCaja FROM Rectificativas"))
        Assert.AreEqual("1", Valor("SELECT Valor_VarGlobal FROM VarGlobal WHERE Nom_VarGlobal='ConFacturasRectificativas'"))
        Assert.IsTrue(AbrirPantalla().chkFacturasRect.Checked)
    End Sub

    <Test>
    Public Sub FacturasRectificativasSinConfirmarSeDesmarcan()
        Dim frm = AbrirPantalla()
        ' Pressing cmd_Salir declines the dialog, so the box is expected to end unticked.
        Using contestador As New Contestador("cmd_Salir")
            frm.chkFacturasRect.Checked = True
        End Using
        Assert.IsFalse(frm.chkFacturasRect.Checked)
    End Sub

    <Test>
    Public Sub ElCierreCiegoSeGuardaDondeSeCarga()
        ' Both options start ticked in a single Opciones row.
        Ejecutar("INSERT INTO Opciones (ConteoCierreCaja, CierreCiego) VALUES ('Si', 'Si')")
        Dim frm = AbrirPantalla()
        Assert.IsTrue(frm.chkCierreCiego.Checked)
        Assert.IsFalse(frm.fm_boton.Visible)
        frm.chkCierreCiego.Checked = False
        Assert.IsTrue(frm.fm_boton.Visible)
        frm.cmdAceptar.PerformClick()
        ' Unticking and saving should update the same row: CierreCiego becomes 'No',
        ' ConteoCierreCaja keeps 'Si', and there is still one row.
        Assert.AreEqual("No", Valor("SELECT CierreCiego FROM Opciones"))
        Assert.AreEqual("Si", Valor("SELECT ConteoCierreCaja FROM Opciones"))
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM Opciones"))
    End Sub

    <Test>
    Public Sub ElCierreCiegoNoSigueAlConteoDeCaja()
        Ejecutar("INSERT INTO Opciones (ConteoCierreCaja) VALUES ('Si')")
        Dim frm = AbrirPantalla()
        ' With only ConteoCierreCaja set, blind close must load unticked.
        Assert.IsTrue(frm.chkConteoCierre.Checked)
        Assert.IsFalse(frm.chkCierreCiego.Checked)
    End Sub

    <Test>
    Public Sub CajaDiariaYFiltroPorTerminalSeGuardanAlGuardar()
        Dim frm = AbrirPantalla()
        ' Both values are written only when Accept is pressed, as '0' and '1'.
        frm.chkCajaDiaria.Checked = False
        Assert.IsTrue(frm.fm_boton.Visible)
        frm.chkActivarFiltroTerminal.Checked = True
        frm.cmdAceptar.PerformClick()
        Assert.AreEqual("0", Valor("SELECT Valor_VarGlobal FROM VarGlobal WHERE Nom_VarGlobal='Opcion_Caja_Diaria'"))
        Assert.AreEqual("1", Valor("SELECT Valor_VarGlobal FROM VarGlobal WHERE Nom_VarGlobal='Opcion_Filtro_Terminal'"))
    End Sub

    <Test>
    Public Sub LasOpcionesExplicanSuUsoAlPasarElRaton()
        Dim frm = AbrirPantalla()
        Dim textos As New List(Of String)
        For Each chk As CheckBox In {frm.chkBloqueoSinStock, frm.chkCierreCiego, frm.chkFacturasRect, frm.chkSqlServer}
            ' A mouse move with no button over each option should give help text that is neither
            ' empty nor repeated.
            Lanzar(chk, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
            textos.Add(frm.txtHelp.Text)
        Next
        Assert.That(textos, Has.None.Empty)
        Assert.That(textos, [Is].Unique)
    End Sub

    <Test>
    Public Sub SinImagenGuardaElLogotipoVacio()
        Ejecutar("UPDATE Datos_Empresa SET Logo='antiguo.png'")
        Dim frm = AbrirPantalla()
        ' The tag points to a file that does not exist, and removing the picture must still work.
        frm.piclogo.Tag = "/no/existe/antiguo.png"
        frm.cmdNoImagen.PerformClick()
        Assert.IsNull(frm.piclogo.Image)
        Assert.IsTrue(frm.fm_boton.Visible)
        frm.cmdAceptar.PerformClick()
        ' Saving after the picture is removed should store an empty logo name in place of the old
        ' one.
        Assert.AreEqual("", Valor("SELECT Logo FROM Datos_Empresa"))
    End Sub

    <Test>
    Public Sub LosBotonesDeOtrosModulosAbrenSuPantalla()
        Dim frm = AbrirPantalla()
        ' Each button is paired with the caption of the screen it should open. After every click,
        ' a visible form with that caption must exist.
        Dim botones As New Dictionary(Of Button, String) From {
            {frm.cmdAsistenteIA, "AsistenteIA"}, {frm.cmdCajonInteligente, "CajonInteligente"}, {frm.cmdCierreAño, "CierreAño"},
            {frm.cmdCodigoQR, "CodigoQR"}, {frm.cmdEtiqueta, "Etiquetas"}, {frm.cmdObsFactura, "Facturas"}, {frm.cmdProteccion, "ProteccionDatos"}}
        For Each boton In botones
            Lanzar(boton.Key, "OnClick")
            Assert.IsTrue(Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = boton.Value AndAlso f.Visible), boton.Value)
        Next
    End Sub

    <Test>
    Public Sub BarrasDeTituloYLaImagenDelTituloAbrenElAviso()
        Dim frm = AbrirPantalla()
        Using contestador As New Contestador("cmd_Salir")
            ' The test expects both the button and the title image to open frmAvisoQuitarTB, each
            ' answered with cmd_Salir, so the count is two.
            Lanzar(frm.Button2, "OnClick")
            Lanzar(frm.ImagenTitulo, "OnClick")
            Assert.AreEqual(2, contestador.Contestados.Where(Function(t) t = "frmAvisoQuitarTB").Count())
        End Using
    End Sub

    <Test>
    Public Sub ImportacionAbreSuPantalla()
        Dim frm = AbrirPantalla()
        Using contestador As New Contestador("cmdSalir")
            ' The import screen opens as a modal, and Contestador closes it with cmdSalir.
            Lanzar(frm.Button3, "OnClick")
            Assert.Contains("frmImportacion", contestador.Contestados)
        End Using
    End Sub

    <Test>
    Public Sub ElHorarioGuardadoSeCargaAlAbrirElPanel()
        Ejecutar("INSERT INTO Usuarios (IdUsuario) VALUES (1)")
        Dim frm = AbrirPantalla()
        Lanzar(frm.cmdHorario, "OnClick")
        frm.txtDesde.Text = "08"
        frm.txtDesdeMinutos.Text = "15"
        frm.txtHasta.Text = "20"
        frm.txtHastaMinutos.Text = "45"
        frm.cmdAceptarHorario.PerformClick()
        ' The boxes are overwritten after saving, so reopening the panel must reload the saved
        ' 08:15 to 20:45 from the database.
        frm.txtDesde.Text = "00"
        frm.txtHastaMinutos.Text = "00"
        Lanzar(frm.cmdHorario, "OnClick")
        Assert.AreEqual("08", frm.txtDesde.Text)
        Assert.AreEqual("15", frm.txtDesdeMinutos.Text)
        Assert.AreEqual("20", frm.txtHasta.Text)
        Assert.AreEqual("45", frm.txtHastaMinutos.Text)
    End Sub

    <Test>
    Public Sub UnHorarioSinHorasGuardaLasHorasPorDefecto()
        Ejecutar("INSERT INTO Usuarios (IdUsuario) VALUES (1)")
        Dim frm = AbrirPantalla()
        Lanzar(frm.cmdHorario, "OnClick")
        ' Saving empty boxes should store 00:01 and 00:00, and reopening should show 01 in the
        ' start minutes.
        frm.cmdAceptarHorario.PerformClick()
        Assert.AreEqual("00:01", Valor("SELECT Desde FROM Usuarios WHERE IdUsuario=1"))
        Assert.AreEqual("00:00", Valor("SELECT Hasta FROM Usuarios WHERE IdUsuario=1"))
        Lanzar(frm.cmdHorario, "OnClick")
        Assert.AreEqual("01", frm.txtDesdeMinutos.Text)
    End Sub

    <Test>
    Public Sub UnNumeroDeFacturaNoSuperiorAlUltimoNoSeGuarda()
        ' The stored invoice number uses id 7 and the new start is 0. The test expects Accept to
        ' show a message, which Contestador closes, and the id to stay at 7.
        Ejecutar("INSERT INTO VarGlobal (idVarGlobal, Nom_VarGlobal) VALUES (7, 'ComoSerunaNumFactura')")
        Dim frm = AbrirPantalla()
        frm.txtNumFacInicial.Text = "0"
        Using contestador As New Contestador()
            frm.cmdAceptar.PerformClick()
            Assert.IsNotEmpty(contestador.Contestados)
        End Using
        Assert.AreEqual(7L, Valor("SELECT idVarGlobal FROM VarGlobal WHERE Nom_VarGlobal='ComoSerunaNumFactura'"))
    End Sub

    <Test>
    Public Sub LosNumerosInicialesQueNoSonNumerosNoCortanElGuardado()
        Dim frm = AbrirPantalla()
        ' Start numbers that are not numbers should not stop the save. The test expects fm_boton
        ' hidden, the VeriFactu option written, and no Incidencias row with code 113.
        frm.txtNumFacInicial.Text = "12a"
        frm.txtNumRectInicial.Text = "12a"
        frm.txtBoletaInicial.Text = "12a"
        frm.cmdAceptar.PerformClick()
        Assert.IsFalse(frm.fm_boton.Visible)
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM VarGlobal WHERE Nom_VarGlobal='Opcion_VeriFactu'"))
        Assert.AreEqual(0L, Valor("SELECT COUNT(*) FROM Incidencias WHERE Codigo=113"))
    End Sub

    <Test>
    Public Sub LasAnimacionesSeGuardanEnLaFilaDelEquipo()
        ' With an existing row for '01', ticking animations and saving should leave exactly one
        ' '01' row holding 'True'.
        Ejecutar("INSERT INTO Clientes_Configuracion (Id_Cliente, Animaciones) VALUES ('01', 'False')")
        Dim frm = AbrirPantalla()
        frm.chkAnimaciones.Checked = True
        frm.cmdAceptar.PerformClick()
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM Clientes_Configuracion WHERE Id_Cliente='01' AND Animaciones='True'"))
    End Sub

    <Test>
    Public Sub ArrastrarLaPantallaUnQuincePorCientoEscalaCadaLetraUnaVez()
        Dim frm = AbrirPantalla()
        Dim letras As New Dictionary(Of Control, Single)
        ' The lambda calls itself through anotar. The variable is already assigned when the first
        ' call runs, so the lambda records the font size of every nested control.
        Dim anotar As Action(Of Control) = Sub(padre)
                                               For Each c As Control In padre.Controls
                                                   letras(c) = c.Font.Size
                                                   anotar(c)
                                               Next
                                           End Sub
        anotar(frm)
        Dim ancho As Integer = frm.Width, alto As Integer = frm.Height
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(Form).GetMethod("OnResizeBegin", flags).Invoke(frm, {EventArgs.Empty})
        ' The window grows by 15% between the drag start and end; for example, 800 pixels becomes
        ' 920.
        frm.Size = New Size(CInt(ancho * 1.15), CInt(alto * 1.15))
        GetType(Form).GetMethod("OnResizeEnd", flags).Invoke(frm, {EventArgs.Empty})
        Assert.AreEqual(CInt(ancho * 1.15), frm.Width)
        For Each c As Control In letras.Keys
            ' Each font should be scaled only once, not once per nesting level, and never below 6.
            ' For example, 8.25 becomes about 9.49, and 5 becomes 6, since 5.75 is under the
            ' floor.
            Assert.AreEqual(Math.Max(6, letras(c) * 1.15), c.Font.Size, 0.1, c.Name)
        Next
    End Sub

    <Test>
    Public Sub UnaAyudaQueNoSePuedeAbrirDejaLaPantallaAbierta()
        Dim frm = AbrirPantalla()
        ' The test expects a help file that cannot be opened to leave the screen visible.
        Lanzar(frm.BotonAyuda2, "OnClick")
        Assert.IsTrue(frm.Visible)
    End Sub
End Class
