Imports System.IO

Partial Public Class frm_Principal
    Inherits Form

    ''' <summary>
    ''' Builds each SET list as text, then writes Datos_Empresa, Clientes_Configuracion, VarGlobal
    ''' and Permisos_Usuarios in turn. There is no transaction, so a failure part-way leaves the
    ''' earlier writes in place. It returns True whenever it reaches the end. A rejected starting
    ''' number only shows a message and does not change the result.
    ''' </summary>
    Public Function guardar_datos() As Boolean

        Dim sSql As String = ""
        Dim Resul As Boolean = False

        ' Every fragment ends in ", " and text boxes go through TextoSql, so a quote inside the
        ' text cannot close the SQL literal.
        sSql = sSql & "Nombre_Empresa=" & Chr(39) & TextoSql(txtnombre.Text) & Chr(39) & ", "
        sSql = sSql & "Direccion=" & Chr(39) & TextoSql(txtDireccion.Text) & Chr(39) & ", "
        sSql = sSql & "Poblacion=" & Chr(39) & TextoSql(txtPoblacion.Text) & Chr(39) & ", "
        sSql = sSql & "Provincia=" & Chr(39) & TextoSql(txtProvincia.Text) & Chr(39) & ", "
        sSql = sSql & "CodPostal=" & Chr(39) & TextoSql(txtCP.Text) & Chr(39) & ", "
        sSql = sSql & "CIF=" & Chr(39) & TextoSql(txtCIF.Text) & Chr(39) & ", "
        sSql = sSql & "Telefono=" & Chr(39) & TextoSql(txtTelefono.Text) & Chr(39) & ", "
        ' A Boolean joined to a string becomes the text True or False, and that text is what gets
        ' stored between quotes.
        sSql = sSql & "Privacidad=" & Chr(39) & chkPrivacidad.Checked & Chr(39) & ", "
        sSql = sSql & "Iva_Incluido=" & Chr(39) & optIncluido.Checked & Chr(39) & ", "
        sSql = sSql & "EsFactura=" & Chr(39) & optFacturas.Checked & Chr(39) & ", "
        sSql = sSql & "EsAlbaran=" & Chr(39) & optAlbaran.Checked & Chr(39) & ", "
        sSql = sSql & "Email=" & Chr(39) & TextoSql(txtEmail.Text) & Chr(39) & ", "

        ' Errors from reading the logo path and copying the file are ignored until On Error GoTo
        ' 0, so a missing, locked or unset logo never stops the save. Starting numbers further down
        ' are converted only when IsNumeric accepts them, so other text leaves them unchanged.
        On Error Resume Next
        Dim Archivo As String = piclogo.Tag
        Dim SinDirectorio = Path.GetFileName(Archivo)

        'recuperamos la ruta del logo, y la guardamos
        FileCopy(Archivo, Application.StartupPath & "\Resources\" & SinDirectorio) 'copiamos el logo a la carpeta Resources de la aplicacion
        On Error GoTo 0

        ' Only the bare file name is stored, and the logo is looked for in the Resources folder
        ' beside the executable. If piclogo.Tag holds no path, GetFileName returns Nothing and
        ' TextoSql turns it into '', so the Logo column is cleared.
        sSql = sSql & "Logo=" & Chr(39) & TextoSql(SinDirectorio) & Chr(39) & ", "
        sSql &= "EspancionDinamicaDepartamentos=" & Chr(39) & chkEspDinDep.Checked & Chr(39) & ", "
        sSql &= "VerContrasenyas=" & Chr(39) & chkContraseñas.Checked & Chr(39) & ", "

        ' An empty copies box is saved as '1', and any other text is saved as typed. For example,
        ' an empty box stores '1' and 3 stores '3'.
        sSql = sSql & "NumCopias=" & Chr(39) & IIf(txtNumCopias.Text.Length = 0, "1", TextoSql(txtNumCopias.Text)) & Chr(39) & ", "
        _connectionDb.Update_BD_Local("Datos_Empresa", sSql, _migrationPath, False, "", False, "", "", "", -1)

        sSql = "Animaciones=" & Chr(39) & chkAnimaciones.Checked & Chr(39) & ", "
        ' The row is selected by Id_Cliente, the text of _companyName and _appPath joined together.
        _connectionDb.Update_BD_Local("Clientes_Configuracion", sSql, _migrationPath, False, "Id_Cliente='" & _companyName & _appPath & "'", False, "", "", "", -1)

        'Si nos habían puesto como demo equipos, y se ha desmarcado la opción
        If _storedTaxIncluded = True And Not optIncluido.Checked Then
            _connectionDb.GenerarIncidencia("Datos_Empresa", "", "", "", 111, _terminalNumber, "Se deshabilitó el uso de Contoso TPV el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss")) 'generamos incidencia para dar de alta el nuevo equipo
        End If

        'El equipo de demostración no estaba habilitado, y se ha marcado la opción
        If _storedTaxIncluded = False And optIncluido.Checked Then
            _connectionDb.GenerarIncidencia("Datos_Empresa", "", "", "", 112, _terminalNumber, "Se habilitó el uso de Contoso TPV el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss")) 'generamos incidencia para dar de alta el nuevo equipo
        End If

        Dim Valor As String = ""

        'guardamos si usamos espansion dinámica de departamentos, o no
        If chkEspDinDep.Checked = True Then
            Valor = "Valor_VarGlobal=" & Chr(39) & "Grande" & Chr(39)
            _connectionDb.Update_BD_Local("VarGlobal", Valor, _migrationPath, False, "", False, "", "", "", -1)
        Else
            Valor = "Valor_VarGlobal=" & Chr(39) & "Pequenya" & Chr(39)
            _connectionDb.Update_BD_Local("VarGlobal", Valor, _migrationPath, False, "", False, "", "", "", -1)
        End If

        Dim Valor2 As String = ""

        Valor2 = "idVarGlobal=" & 0 & ", "
        Valor2 = Valor2 & "Nom_VarGlobal=" & Chr(39) & TextoSql(txtnombre.Text) & Chr(39) & ", "
        ' The delete must come before the insert, so that ids 0 to 4 each keep one row holding the
        ' current company text.
        Call _connectionDb.Delete_BD_Local("VarGlobal", "Configuracion", False, "idVarGlobal=0")
        Call _connectionDb.Insert_BD_Local("VarGlobal", Valor2, "Configuracion", False, "")

        Valor2 = "idVarGlobal=" & 1 & ", "
        Valor2 = Valor2 & "Nom_VarGlobal=" & Chr(39) & TextoSql(txtDireccion.Text) & Chr(39) & ", "
        Call _connectionDb.Delete_BD_Local("VarGlobal", "Configuracion", False, "idVarGlobal=1")
        Call _connectionDb.Insert_BD_Local("VarGlobal", Valor2, "Configuracion", False, "")

        Valor2 = "idVarGlobal=" & 2 & ", "
        ' Id 2 stores town and province as a single value. For example, town Getafe and province
        ' Madrid are saved as 'Getafe, Madrid'.
        Valor2 = Valor2 & "Nom_VarGlobal=" & Chr(39) & TextoSql(txtPoblacion.Text) & ", " & TextoSql(txtProvincia.Text) & Chr(39) & ", "
        Call _connectionDb.Delete_BD_Local("VarGlobal", "Configuracion", False, "idVarGlobal=2")
        Call _connectionDb.Insert_BD_Local("VarGlobal", Valor2, "Configuracion", False, "")

        Valor2 = "idVarGlobal=" & 3 & ", "
        ''y ahora actualizamos la tabla VarGlobal
        Valor2 = Valor2 & "Nom_VarGlobal=" & Chr(39) & TextoSql(txtCIF.Text) & Chr(39) & ", "
        Call _connectionDb.Delete_BD_Local("VarGlobal", "Configuracion", False, "idVarGlobal=3")
        Call _connectionDb.Insert_BD_Local("VarGlobal", Valor2, "Configuracion", False, "")

        Valor2 = "idVarGlobal=" & 4 & ", "
        ''y ahora actualizamos la tabla VarGlobal
        Valor2 = Valor2 & "Nom_VarGlobal=" & Chr(39) & TextoSql(txtTelefono.Text) & Chr(39) & ", "
        Call _connectionDb.Delete_BD_Local("VarGlobal", "Configuracion", False, "idVarGlobal=4")
        Call _connectionDb.Insert_BD_Local("VarGlobal", Valor2, "Configuracion", False, "")

        'Comprobamos si los números de factura posteriores al actual estan libres, si no es asi avisamos;
        If IsNumeric(txtNumFacInicial.Text) Then
            ' The invoice number is written only when it differs from _loadedFirstInvoiceNumber and is
            ' above UltimoNumFactura. For example, with the last number at 420, entering 500 is stored
            ' and logged, while entering 400 only shows the message.
            If CLng(txtNumFacInicial.Text) <> _loadedFirstInvoiceNumber Then
                If CLng(txtNumFacInicial.Text) > UltimoNumFactura() Then 'si no se ha hecho factura o albaran con un super-numero inferior
                    ' The new number goes into the idVarGlobal column of the row named
                    ' ComoSerunaNumFactura, so that row's id carries the counter.
                    Dim Campos As String = "idVarGlobal='" & txtNumFacInicial.Text & "', "
                    Dim Lugar As String = "Nom_VarGlobal=" & Chr(39) & "ComoSerunaNumFactura" & Chr(39)
                    _connectionDb.Update_BD_Local("VarGlobal", Campos, "", False, Lugar, False, "", "", "", -1)

                    'generamos incidencia para dejar en el log el nuevo número de factura
                    _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 113, _terminalNumber, "Se actualizó a mano el número de la primera factura de a aplicación el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
                Else
                    MsgBox("Ya existen facturas, albaranes o retiradas de caja con números iguales o superiores, seleccione otro número para proseguir", vbInformation, "Información")
                End If
            End If
        End If

        'Comprobamos si los números de rectificativas posteriores al actual estan libres, si no es asi avisamos;
        'solo que no se haya hecho antes una realificativa
        If IsNumeric(txtNumRectInicial.Text) Then
            ' Unlike the invoice number, there is no comparison with a previous value here. A
            ' number still above UltimoNumRect is written and logged again on every save.
            If CLng(txtNumRectInicial.Text) > UltimoNumRect() Then 'si no se ha hecho factura o albaran con un super-numero inferior
                Dim Campos As String = "idVarGlobal='" & txtNumRectInicial.Text & "', "
                Dim Lugar As String = "Nom_VarGlobal=" & Chr(39) & "ComoSerunaNumRect" & Chr(39)
                _connectionDb.Update_BD_Local("VarGlobal", Campos, "", False, Lugar, False, "", "", "", -1)

                'generamos incidencia para dejar en el log el nuevo número de rectificadas
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 113, _terminalNumber, "Se actualizó a mano el número de la primera rectificativa de la aplicación el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            Else
                MsgBox("Ya existen facturas, albaranes o retiradas de caja con números iguales o superiores, seleccione otro número para proseguir", vbInformation, "Información")
            End If
        End If

        Dim Valor3 As Integer

        'guardamos si usamos la CAJA DIARIA
        Valor3 = _connectionDb.GrabacionBD("UPDATE VarGlobal SET Valor_VarGlobal=" & Chr(39) &
                                      IIf(chkCajaDiaria.Checked = True, "1", "0") &
                Chr(39) & " WHERE Nom_VarGlobal=" & Chr(39) & "Opcion_Caja_Diaria" & Chr(39))
        ' If the UPDATE reports no row changed, the option row is inserted. The first save creates
        ' it, and later saves only update it. The same pattern is used for the two options below.
        If Valor3 < 1 Then
            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_Caja_Diaria" & Chr(39) & "," & Chr(39) &
                                          IIf(chkCajaDiaria.Checked = True, "1", "0") &
                Chr(39) & ")")
        End If

        'guardamos si usamos la opcion de no cambiar la fecha de la venta
        Valor3 = _connectionDb.GrabacionBD("UPDATE VarGlobal SET Valor_VarGlobal=" & Chr(39) &
                                              IIf(chkNoCambiarFechaVenta.Checked = True, "1", "0") &
                Chr(39) & " WHERE Nom_VarGlobal=" & Chr(39) & "Opcion_No_Cambiar_Fecha_Venta" & Chr(39))
        If Valor3 < 1 Then
            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_No_Cambiar_Fecha_Venta" & Chr(39) & "," & Chr(39) &
                                              IIf(chkNoCambiarFechaVenta.Checked = True, "1", "0") &
                Chr(39) & ")")
        End If

        'guardamos si activamos el bloqueo por falta de stock  
        Valor3 = _connectionDb.GrabacionBD("UPDATE VarGlobal SET Valor_VarGlobal=" & Chr(39) &
                                            IIf(chkBloqueoSinStock.Checked = True, "1", "0") &
                Chr(39) & " WHERE Nom_VarGlobal=" & Chr(39) & "Opcion_Bloquear_Si_Falta_Stock" & Chr(39))
        If Valor3 < 1 Then
            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_Bloquear_Si_Falta_Stock" & Chr(39) & "," & Chr(39) &
                                            IIf(chkBloqueoSinStock.Checked = True, "1", "0") &
                Chr(39) & ")")
        End If

        'guardamos si activamos el filtro por terminal, y si el cierre de caja es ciego (se lee de Opciones)
        GrabarOpcion("UPDATE VarGlobal SET Valor_VarGlobal=? WHERE Nom_VarGlobal='Opcion_Filtro_Terminal'",
                     "INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES ('Opcion_Filtro_Terminal',?)", IIf(chkActivarFiltroTerminal.Checked, "1", "0"))
        GrabarOpcion("UPDATE Opciones SET CierreCiego=?", "INSERT INTO Opciones (CierreCiego) VALUES (?)", IIf(chkCierreCiego.Checked, "Si", "No"))

        'guardamos si usamos doble numeración
        If chkDobleNumeracion.Checked = True Then
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "ESDIa" & Chr(39))
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "ESDIe" & Chr(39))
        Else
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "ESDIa" & Chr(39))
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=0 WHERE codigo_Permiso=" & Chr(39) & "ESDIe" & Chr(39))
        End If

        'guardamos si usaremos Ticket Bai
        _connectionDb.GrabacionBD("DELETE FROM VarGlobal WHERE Nom_VarGlobal=" & Chr(39) & "Opcion_TicketBai" & Chr(39))
        If chkTicketBai.Checked Then

            'nos ôermitimos seran usuarios los que tengan el permiso ESDIa -> Emision Simplificada Directa Ticket
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "ESDIa" & Chr(39))

            'indicamos que esta opció esta activada
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "TICKETB" & Chr(39))

            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_TicketBai" & Chr(39) & "," & Chr(39) &
                                            IIf(chkTicketBai.Checked = True, "1", "0") &
                               Chr(39) & ")")

            MsgBox("Opción activada, por motivos de seguridad los ticket originales quedaran bloqueados sin firma. " &
                   "Para activarlos haga clic derecho en el ticket y seleccionar activar", vbInformation, "Atencion")

            'Registramos la autorizacion para firmar el ticket original
            If _loadedTicketBai <> chkTicketBai.Checked Then
                ' This is logged only when the checkbox differs from _loadedTicketBai, so a repeated
                ' save with the option already on adds no incident.
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 70, _terminalNumber, "Activación de la opción firmar tickets originales automaticamente el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
        Else

            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=0 WHERE codigo_Permiso=" & Chr(39) & "TICKETB" & Chr(39))

            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_TicketBai" & Chr(39) & "," & Chr(39) &
                                            IIf(chkTicketBai.Checked = True, "1", "0") &
                               Chr(39) & ")")

            'Registramos la autorizacion para firmar el ticket original
            If _loadedTicketBai <> chkTicketBai.Checked Then
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 71, _terminalNumber, "Desactivación de la opción firmar tickets originales automaticamente el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
        End If

        'guardamos si usaremos VeriFactu
        _connectionDb.GrabacionBD("DELETE FROM VarGlobal WHERE Nom_VarGlobal=" & Chr(39) & "Opcion_VeriFactu" & Chr(39))
        If chkVeriFactu.Checked Then

            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "ESDIa" & Chr(39))

            'indicamos que esta opció esta activada
            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=1 WHERE codigo_Permiso=" & Chr(39) & "VERIFACTU" & Chr(39))

            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_VeriFactu" & Chr(39) & "," & Chr(39) &
                                            IIf(chkVeriFactu.Checked = True, "1", "0") &
                               Chr(39) & ")")
            MsgBox("Opción activada, por motivos de seguridad los ticket originales quedaran bloqueados sin firma. " &
                   "Para activarlos haga clic derecho en el ticket y seleccionar activar", vbInformation, "Atencion")

            'Registramos en las Incidencias la activacion de VeriFactu
            If _loadedVeriFactu <> chkVeriFactu.Checked Then
                ' This is logged only when the checkbox differs from _loadedVeriFactu, so only a real
                ' change of the option is recorded.
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 120, _terminalNumber, "Activación de la opción VeriFactu el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
        Else

            _connectionDb.GrabacionBD("UPDATE Permisos_Usuarios SET PermitidoVer=0 WHERE codigo_Permiso=" & Chr(39) & "VERIFACTU" & Chr(39))

            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "Opcion_VeriFactu" & Chr(39) & "," & Chr(39) &
                                            IIf(chkVeriFactu.Checked = True, "1", "0") &
                               Chr(39) & ")")
            'Registramos en las Incidencias la desactivacion de VeriFactu
            If _loadedVeriFactu <> chkVeriFactu.Checked Then
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 121, _terminalNumber, "Desactivación de la opción VeriFactu el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
        End If

        'Comprobamos si los números de boleta posteriores al actual estan libres, si no es asi avisamos;
        If IsNumeric(txtBoletaInicial.Text) Then
            ' The receipt number follows the same rule as credit notes, but no incident is
            ' generated for it.
            If CLng(txtBoletaInicial.Text) > UltimoNumBoleta() Then 'si no se ha hecho factura o albaran con un super-numero inferior
                Dim Campos As String = "idVarGlobal='" & txtBoletaInicial.Text & "', "
                Dim Lugar As String = "Nom_VarGlobal=" & Chr(39) & "ComoSeraNumBoleta" & Chr(39)
                _connectionDb.Update_BD_Local("VarGlobal", Campos, "", False, Lugar, False, "", "", "", -1)
            Else
                MsgBox("Ya existen números de boleta con número inferior, seleccione otro número para proseguir", vbInformation, "Información")
            End If
        End If

        'borramos el fichero Datos.accdb si no es SQLSERVER
        If chkSqlServer.Checked = False Then
            ' This runs on every save with the SQL Server option unchecked, and removes
            ' Datos.accdb from the startup folder if it exists.
            If File.Exists(Application.StartupPath + "\Datos.accdb") Then
                File.Delete(Application.StartupPath + "\Datos.accdb")
            End If
        End If

        ' This runs only while the checkbox is shown. The DELETE before the INSERT keeps a single
        ' ConFacturasRectificativas row.
        If chkFacturasRect.Visible = True Then
            'guardamos si crearemos facturas por cada rectificativa creada
            _connectionDb.GrabacionBD("DELETE FROM VarGlobal WHERE Nom_VarGlobal=" & Chr(39) & "ConFacturasRectificativas" & Chr(39))
            _connectionDb.GrabacionBD("INSERT INTO VarGlobal (Nom_VarGlobal,Valor_VarGlobal) VALUES (" & Chr(39) & "ConFacturasRectificativas" & Chr(39) & "," & Chr(39) &
                                            IIf(chkFacturasRect.Checked = True, "1", "0") &
                                Chr(39) & ")")
            ' CargarCheckFacturasRect lo lee de Rectificativas.
            GrabarOpcion("UPDATE Rectificativas SET ConteoCierreCaja=?", "INSERT INTO Rectificativas (ConteoCierreCaja) VALUES (?)", IIf(chkFacturasRect.Checked, "Si", "No"))

            If chkFacturasRect.Checked = True Then
                MsgBox("Opción activada, por motivos de seguridad los ticket originales quedaran bloqueados sin firma. " &
                   "Para activarlos haga clic derecho en el ticket y seleccionar activar", vbInformation, "Atencion")

                'Registramos en las Incidencias la activacion de Facturas Rectificativas automáticas
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 106, _terminalNumber, "Activación de la opción VeriFactu el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            Else
                'Registramos en las Incidencias la desactivacion de Facturas Rectificativas automáticas
                _connectionDb.GenerarIncidencia("VarGlobal", "", "", "", 107, _terminalNumber, "Desactivación de la opción VeriFactu el " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
        End If

        'todo ok
        Resul = True

        Return Resul

    End Function

    ''' <summary>
    ''' Doubles each single quote for use inside a quoted SQL literal, and returns an empty string
    ''' for Nothing. For example, L'Hospitalet becomes L''Hospitalet.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

End Class
