''' <summary>
''' Checks that the configuration screen loads what the database holds and falls back to defaults
''' when a row is missing. It also checks that Accept, the schedule panel and the scale and barcode
''' options write the expected rows.
''' </summary>
<TestFixture>
Public Class PantallaConfiguracionTests
    Inherits BaseDatosPrueba

    <Test>
    Public Sub AlAbrirCargaLoQueGuardaLaBaseDeDatos()
        ' Rows are inserted before the screen opens, because loading happens when it is shown.
        Ejecutar("INSERT INTO Identificacion (NombreFiscal, Impresora) VALUES ('NIF', '')")
        Ejecutar("INSERT INTO Opciones (ConteoCierreCaja) VALUES ('Si')")
        ' With a tariff '99' present, the test expects double numbering to be ticked and its start
        ' field shown. In the next test, without that tariff, the option is hidden.
        Ejecutar("INSERT INTO Tarifas (Cod_Tarifa) VALUES ('99')")
        Dim frm = AbrirPantalla()
        Assert.AreEqual("NIF", frm.lblIdFiscal.Text)
        Assert.IsTrue(frm.chkConteoCierre.Checked)
        Assert.IsTrue(frm.chkDobleNumeracion.Checked)
        Assert.IsTrue(frm.txtBoletaInicial.Visible)
    End Sub

    <Test>
    Public Sub SinDatosCargaLosValoresPorDefecto()
        Ejecutar("INSERT INTO Opciones (ConteoCierreCaja) VALUES ('No')")
        Dim frm = AbrirPantalla()
        Assert.AreEqual("IDFiscal", frm.lblIdFiscal.Text)
        Assert.IsFalse(frm.chkConteoCierre.Checked)
        Assert.IsFalse(frm.chkDobleNumeracion.Visible)
    End Sub

    <Test>
    Public Sub GuardarEscribeLaEmpresaYLasVariablesGlobales()
        Dim frm = AbrirPantalla()
        ' The apostrophe checks that the name is stored unchanged.
        frm.txtnombre.Text = "Ferretería O'Neill"
        frm.txtTelefono.Text = "911223344"
        ' An empty number of copies is expected to be stored as "1".
        frm.txtNumCopias.Text = ""
        ' fm_boton appears after an edit, and the test expects it to be hidden once the data is
        ' saved.
        Assert.IsTrue(frm.fm_boton.Visible)
        frm.cmdAceptar.PerformClick()
        Assert.AreEqual("Ferretería O'Neill", Valor("SELECT Nombre_Empresa FROM Datos_Empresa"))
        Assert.AreEqual("1", Valor("SELECT NumCopias FROM Datos_Empresa"))
        Assert.AreEqual("Ferretería O'Neill", Valor("SELECT Nom_VarGlobal FROM VarGlobal WHERE idVarGlobal=0"))
        Assert.AreEqual("911223344", Valor("SELECT Nom_VarGlobal FROM VarGlobal WHERE idVarGlobal=4"))
        ' Saving must leave exactly one row for idVarGlobal 4, not add a new one.
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM VarGlobal WHERE idVarGlobal=4"))
        Assert.IsFalse(frm.fm_boton.Visible)
    End Sub

    <Test>
    Public Sub ElHorarioGuardaDesdeYHastaDelUsuario()
        Ejecutar("INSERT INTO Usuarios (IdUsuario) VALUES (1)")
        Dim frm = AbrirPantalla()
        frm.cmd_Otros.PerformClick()
        ' PerformClick does nothing on a hidden button, so this button is made visible by hand.
        frm.cmdHorario.Visible = True
        frm.cmdHorario.PerformClick()
        frm.txtDesde.Text = "09"
        frm.txtDesdeMinutos.Text = "30"
        frm.txtHasta.Text = "18"
        frm.txtHastaMinutos.Text = "15"
        frm.cmdAceptarHorario.PerformClick()
        Assert.AreEqual("09:30", Valor("SELECT Desde FROM Usuarios WHERE IdUsuario=1"))
        Assert.AreEqual("18:15", Valor("SELECT Hasta FROM Usuarios WHERE IdUsuario=1"))
    End Sub

    <Test>
    Public Sub LaBalanzaYLosCodigosDeBarrasGuardanUnaFilaCadaUno()
        Dim frm = AbrirPantalla()
        frm.chkBalanza.Checked = True
        ' Ticking, unticking and ticking again should leave a single balanza row with value "1".
        ' Ticking code128 writes its own row and no ean13 row.
        frm.chkBalanza.Checked = False
        frm.chkBalanza.Checked = True
        Assert.AreEqual(1L, Valor("SELECT COUNT(*) FROM tbl_configuracion WHERE nombre='balanza'"))
        Assert.AreEqual("1", Valor("SELECT valor_configuracion FROM tbl_configuracion WHERE nombre='balanza'"))
        frm.check_code128.Checked = True
        Assert.AreEqual("1", Valor("SELECT valor_configuracion FROM tbl_configuracion WHERE nombre='code128'"))
        Assert.AreEqual(0L, Valor("SELECT COUNT(*) FROM tbl_configuracion WHERE nombre='ean13'"))
    End Sub
End Class
