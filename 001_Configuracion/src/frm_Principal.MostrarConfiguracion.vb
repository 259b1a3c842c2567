' Fills a configuration form from the database and writes default rows back when some settings are
' missing. Each setting is read with ConsultaBD_DataTableReader, only the first row is used, and
' it is mapped onto a checkbox, option button or text box. The reader variable is closed before
' being reassigned to the next query. MostrarConfiguracion keeps _changeModeActive false while the
' controls are filled, then copies the loaded values into the _loaded fields. The three
' last-number functions supply the numbering boxes and the fallback starting numbers, and the
' event handlers open help, open regional settings and colour focused text boxes.
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs three settings queries, each matched by comparing column Cadena3700 with Cadena22479; a
    ''' missing row counts as no match because each flag is reset before its query runs.
    ''' </summary>
    Public Sub CargardatosBalanza()
        Dim consulta As String
        consulta = Cadena22772

        venderConBalanza = False

        Dim DataReader As DataTableReader
        DataReader = ConsultaBD_DataTableReader(consulta)
        If DataReader.Read Then
            If DataReader.Item(Cadena3700) = Cadena22479 Then
                venderConBalanza = True
            Else
                venderConBalanza = False
            End If
        End If
        DataReader.Close()


        ' The scale checkbox only mirrors venderConBalanza, so it is unchecked when the query
        ' returned no row.
        If (venderConBalanza) Then
            chkBalanza.Checked = True
        Else
            chkBalanza.Checked = False
        End If

        consulta = Cadena22910
        ' The if/else below always leaves exactly one barcode checkbox checked: when code128 is
        ' not set, whether the row is missing or holds another value, check_ean13 is checked by
        ' default.
        codigocode128 = False
        DataReader = ConsultaBD_DataTableReader(consulta)
        If DataReader.Read Then
            If DataReader.Item(Cadena3700) = Cadena22479 Then
                codigocode128 = True
                codigoean13 = False
            End If
        End If
        DataReader.Close()

        If (codigocode128) Then
            check_code128.Checked = True
            check_ean13.Checked = False

        Else
            check_code128.Checked = False
            check_ean13.Checked = True
        End If

        ' This third query changes only the two flags, not the checkboxes, so the flags end as
        ' this query decides: a matching row gives codigoean13 True and codigocode128 False, even
        ' after the boxes showed code128.
        consulta = Cadena23042
        codigoean13 = False
        DataReader = ConsultaBD_DataTableReader(consulta)
        If DataReader.Read Then
            If DataReader.Item(Cadena3700) = Cadena22479 Then
                codigoean13 = True
                codigocode128 = False
            End If
        End If
        DataReader.Close()


    End Sub


    Public Sub MostrarConfiguracion()
        Dim DataReader As DataTableReader
        ' Stays false until every control and the _loaded snapshot at the end are set, so the
        ' state being filled in is marked separately from later edits.
        _changeModeActive = False

        DataReader = ConsultaBD_DataTableReader(Cadena23169)
        If DataReader.Read Then

            ' IIf evaluates both branches before choosing one, and each DBNull column becomes an
            ' empty string before it reaches the text box.
            txtnombre.Text = IIf(IsDBNull(DataReader.Item(Cadena21933)), "", DataReader.Item(Cadena21933))
            txtDireccion.Text = IIf(IsDBNull(DataReader.Item(Cadena23214)), "", DataReader.Item(Cadena23214))
            txtPoblacion.Text = IIf(IsDBNull(DataReader.Item(Cadena23233)), "", DataReader.Item(Cadena23233))
            txtProvincia.Text = IIf(IsDBNull(DataReader.Item(Cadena23252)), "", DataReader.Item(Cadena23252))
            txtCP.Text = IIf(IsDBNull(DataReader.Item(Cadena23271)), "", DataReader.Item(Cadena23271))
            txtCIF.Text = IIf(IsDBNull(DataReader.Item(Cadena23276)), "", DataReader.Item(Cadena23276))
            txtTelefono.Text = IIf(IsDBNull(DataReader.Item(Cadena23283)), "", DataReader.Item(Cadena23283))
            txtEmail.Text = IIf(IsDBNull(DataReader.Item(Cadena23300)), "", DataReader.Item(Cadena23300))

            ' The logo loads only when the column is non-null and non-empty and the file exists
            ' under the startup path joined with Cadena23320.
            If Not IsDBNull(DataReader.Item(Cadena23311)) And DataReader.Item(Cadena23311).ToString.Length > 0 Then
                If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath + Cadena23320 & DataReader.Item(Cadena23311)) Then
                    Try
                        piclogo.Load(System.Windows.Forms.Application.StartupPath + Cadena23320 & DataReader.Item(Cadena23311))
                    Catch
                    End Try
                    ' Tag receives the path even when Load threw and the picture box shows no
                    ' image.
                    piclogo.Tag = System.Windows.Forms.Application.StartupPath + Cadena23320 & DataReader.Item(Cadena23311)
                End If
            End If

            ' A null copy count falls back to Cadena23368.
            txtNumCopias.Text = IIf(IsDBNull(DataReader.Item(Cadena23335)), Cadena23368, DataReader.Item(Cadena23335))
            ' The first true column wins: facturas over albarán, and tickets when neither is set.
            If DataReader.Item(Cadena23371) = True Then
                optFacturas.Checked = True
            ElseIf DataReader.Item(Cadena23388) = True Then
                optAlbaran.Checked = True
            Else
                optTickets.Checked = True
            End If

            ' _storedTaxIncluded and the radio buttons are set from the same column, so both agree
            ' after loading.
            If DataReader.Item(Cadena23403) = True Then
                optIncluido.Checked = True
                _storedTaxIncluded = True
            Else
                optNoIncluido.Checked = True
                _storedTaxIncluded = False
            End If


            chkContraseñas.Checked = DataReader.Item(Cadena23410)

            chkEspDinDep.Checked = DataReader.Item(Cadena23441)

            chkPrivacidad.Checked = CBool(DataReader.Item(Cadena23458))
            ' An unchecked option is hidden along with LocucionVozMini2, and nothing here makes
            ' either visible again.
            If Not chkEspDinDep.Checked Then
                chkEspDinDep.Visible = False
                LocucionVozMini2.Visible = False
            End If

        End If
        DataReader.Close()

        ' The query text is built by concatenating _companyName and _appPath between two fixed
        ' parts.
        DataReader = ConsultaBD_DataTableReader(Cadena23479 & _companyName & _appPath & Cadena8737)

        If DataReader.Read Then
            chkAnimaciones.Checked = DataReader.Item(Cadena23590)
            _minCopies = DataReader.Item(Cadena23627)
            ' A null terminal number is stored as -1.
            _terminalNumber = IIf(IsDBNull(DataReader.Item(Cadena18699)), -1, DataReader.Item(Cadena18699))
        End If
        DataReader.Close()

        ' The terminal filter starts unchecked and is read only when Cadena23780 in the first row
        ' is greater than 1. The reader is then closed and replaced inside the branch, so the
        ' Close below acts on whichever reader is current.
        chkActivarFiltroTerminal.Checked = False
        DataReader = ConsultaBD_DataTableReader(Cadena23644)
        If DataReader.Read Then
            If DataReader.Item(Cadena23780) > 1 Then
                DataReader.Close()
                DataReader = ConsultaBD_DataTableReader(Cadena23807)
                If DataReader.Read Then
                    If DataReader.Item(Cadena18992) = Cadena22479 Then
                        chkActivarFiltroTerminal.Checked = True
                    End If
                End If


            End If
        End If
        DataReader.Close()

        'Numeracion
        txtUltimoNum.Text = UltimoNumFactura()
        txtUltBoleta.Text = UltimoNumBoleta()
        txtUltimoRect.Text = UltimoNumRect()

        ' Depends on txtUltimoNum being filled above. With no stored row, the starting number
        ' becomes last plus one and is saved, so a last invoice of 57 stores 58.
        DataReader = ConsultaBD_DataTableReader(Cadena23961)
        If DataReader.Read Then
            txtNumFacInicial.Text = DataReader.Item(Cadena24078)
        Else
            txtNumFacInicial.Text = CInt(txtUltimoNum.Text) + 1
            GrabacionBD(Cadena24089 & txtNumFacInicial.Text & Cadena24216)
        End If
        DataReader.Close()


        ' Same as the invoice case, based on txtUltimoRect.
        DataReader = ConsultaBD_DataTableReader(Cadena24219)
        If DataReader.Read Then
            txtNumRectInicial.Text = DataReader.Item(Cadena24078)
        Else
            txtNumRectInicial.Text = CInt(txtUltimoRect.Text) + 1
            GrabacionBD(Cadena24334 & txtNumRectInicial.Text & Cadena24216)
        End If
        DataReader.Close()

        ' A null value gives 1. A missing row writes Cadena24574 without using the last boleta
        ' number, and the box keeps the default Cadena23368.
        txtBoletaInicial.Text = Cadena23368
        DataReader = ConsultaBD_DataTableReader(Cadena24459)
        If DataReader.Read Then
            txtBoletaInicial.Text = IIf(IsDBNull(DataReader.Item(Cadena24078)), 1, DataReader.Item(Cadena24078))
        Else

            GrabacionBD(Cadena24574)
        End If
        DataReader.Close()


        'cajadiaria
        DataReader = ConsultaBD_DataTableReader(Cadena24704)
        ' A missing row checks the box but writes nothing, so it shows as checked again on every
        ' load until a row exists.
        If DataReader.Read Then
            If DataReader.Item(Cadena18992) = Cadena22479 Then
                chkCajaDiaria.Checked = True
            Else
                chkCajaDiaria.Checked = False
            End If
        Else
            chkCajaDiaria.Checked = True
        End If
        DataReader.Close()


        'pedir empleado
        DataReader = ConsultaBD_DataTableReader(Cadena24856)
        ' A missing row checks the box and inserts a row. The affected-row count is not used
        ' afterwards.
        If DataReader.Read Then
            If DataReader.Item(Cadena18992) = Cadena22479 Then
                ChkPedirEmpleado.Checked = True
            Else
                ChkPedirEmpleado.Checked = False
            End If
        Else
            ChkPedirEmpleado.Checked = True
            Dim filas As Integer = GrabacionBD(Cadena24994)
        End If
        'TICKETBAI
        DataReader.Close()

        ' A missing row leaves TicketBAI unchecked and inserts a row.
        DataReader = ConsultaBD_DataTableReader(Cadena25150)
        If DataReader.Read Then
            If DataReader.Item(Cadena18992) = Cadena22479 Then
                chkTicketBai.Checked = True
            Else
                chkTicketBai.Checked = False
            End If
        Else
            chkTicketBai.Checked = False
            Dim filas As Integer = GrabacionBD(Cadena25286)
        End If

        'VERI FACTU
        DataReader.Close()
        ' A missing row leaves VeriFactu unchecked and inserts a row.
        DataReader = ConsultaBD_DataTableReader(Cadena25440)
        If DataReader.Read Then
            If DataReader.Item(Cadena18992) = Cadena22479 Then
                chkVeriFactu.Checked = True
            Else
                chkVeriFactu.Checked = False
            End If
        Else
            chkVeriFactu.Checked = False
            Dim filas As Integer = GrabacionBD(Cadena25576)
        End If

        'CONFIGURACION BLOQUEO DE VENTAS SIN STOCK.
        DataReader.Close()
        DataReader = ConsultaBD_DataTableReader(Cadena25730)

        If DataReader.Read Then
            If DataReader.Item(Cadena18992) = Cadena22479 Then
                chkBloqueoSinStock.Checked = True

            Else
                chkBloqueoSinStock.Checked = False
            End If
        Else
            chkBloqueoSinStock.Checked = False
            'NO GRABAR, dejamos el sitio libre por si queremos añadir alguna opción
        End If
        DataReader.Close()
        'CONFIGURACION NO PERMITIR CAMBIO DE FECHA DE VENTA
        DataReader = ConsultaBD_DataTableReader(Cadena25876)

        ' Only a non-null, non-empty value equal to Cadena22479 sets the box. A row holding any
        ' other value leaves the checkbox as it already was.
        If DataReader.Read Then
            If Not IsDBNull(DataReader.Item(Cadena18992)) Then
                If DataReader.Item(Cadena18992).ToString.Length > 0 Then
                    If DataReader.Item(Cadena18992).ToString = Cadena22479 Then
                        chkNoCambiarFechaVenta.Checked = True
                    End If
                End If
            End If
        Else
            chkNoCambiarFechaVenta.Checked = False
            'NO GRABAR, dejamos el sitio libre por si queremos añadir alguna opción
        End If
        DataReader.Close()


        ' The presence of this file checks chkSqlServer, and the file's whole text becomes the
        ' server name. Its absence leaves both controls unchanged.
        If IO.File.Exists(System.Windows.Forms.Application.StartupPath + Cadena26018) Then
            chkSqlServer.Checked = True
            txtServidorSqlServer.Text = IO.File.ReadAllText(System.Windows.Forms.Application.StartupPath + Cadena26018)
        End If


        CargarCheckDobleNumeracion()

        'MARCA FACTURAS RECTIFICATIVAS SERIE EXCLUSIVA
        CargarCheckFacturasRect()
        ' The _loaded fields are taken after every control is filled, so they hold the values as
        ' read from the database. CLng fails if txtNumFacInicial does not hold a number.
        _loadedCorrectiveInvoices = chkFacturasRect.Checked

        _loadedTicketBai = chkTicketBai.Checked
        _loadedFirstInvoiceNumber = CLng(txtNumFacInicial.Text)
        _loadedTaxIncluded = optIncluido.Checked
        _loadedVeriFactu = chkVeriFactu.Checked
        _changeModeActive = True

    End Sub


    ''' <summary>
    ''' Returns 0 when the query yields no row, and Cadena8743 converted to Int64 when column
    ''' Cadena26164 is null.
    ''' </summary>
    Public Function UltimoNumFactura() As Int64
        Dim sql As String
        Dim DataReader As DataTableReader

        UltimoNumFactura = 0
        sql = Cadena26063

        DataReader = ConsultaBD_DataTableReader(sql)
        If DataReader.Read Then
            UltimoNumFactura = IIf(IsDBNull(DataReader.Item(Cadena26164)), Cadena8743, DataReader.Item(Cadena26164))
        End If
        DataReader.Close()

        Return (UltimoNumFactura)

    End Function

    ''' <summary>
    ''' Same pattern as UltimoNumFactura, using the corrective-invoice query.
    ''' </summary>
    Public Function UltimoNumRect() As Int64
        Dim sql As String
        Dim DataReader As DataTableReader

        UltimoNumRect = 0
        sql = Cadena26177

        DataReader = ConsultaBD_DataTableReader(sql)
        If DataReader.Read Then
            UltimoNumRect = IIf(IsDBNull(DataReader.Item(Cadena26164)), Cadena8743, DataReader.Item(Cadena26164))
        End If
        DataReader.Close()

        Return (UltimoNumRect)

    End Function


    ''' <summary>
    ''' Same pattern as UltimoNumFactura, using the boleta query.
    ''' </summary>
    Public Function UltimoNumBoleta() As Int64
        Dim sql As String
        Dim DataReader As DataTableReader

        UltimoNumBoleta = 0
        sql = Cadena26274

        DataReader = ConsultaBD_DataTableReader(sql)
        If DataReader.Read Then
            UltimoNumBoleta = IIf(IsDBNull(DataReader.Item(Cadena26164)), Cadena8743, DataReader.Item(Cadena26164))
        End If
        DataReader.Close()

        Return (UltimoNumBoleta)

    End Function


    ''' <summary>
    ''' A specific help file is chosen only when _helpText equals Cadena15006, otherwise the name is
    ''' empty. The help path uses the title in lower case with Cadena8734 removed.
    ''' </summary>
    Private Sub ShowHelp(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click
        Dim archivo As String = ""
        If _helpText = Cadena15006 Then archivo = Cadena26379
        _resizer.AbrirAyuda(archivo, System.Windows.Forms.Application.StartupPath + Cadena15116 + LCase(Replace(lblTitulo.Text, Cadena8734, "")) + Cadena15133)
    End Sub


    Private Sub OpenRegionalConfig(sender As Object, e As EventArgs) Handles Bandera.Click
        ' Passes the form's connection, company, path, resizer and language to the regional form's
        ' Instance method and shows the form it returns.
        Dim frm As ConfRegional.frm_Principal = ConfRegional.frm_Principal.Instance(_connection, _companyName, _appPath, _resizer, _appLanguage)
        frm.Show()
    End Sub


    Private Sub ApplyFocusColor(sender As Object, e As EventArgs) Handles txtNumCopias.GotFocus, txtNumFacInicial.GotFocus, txtEmail.GotFocus, txtTelefono.GotFocus, txtCIF.GotFocus, txtCP.GotFocus, txtProvincia.GotFocus, txtPoblacion.GotFocus, txtDireccion.GotFocus, txtnombre.GotFocus, txtBoletaInicial.GotFocus
        ' Sets the property named Cadena15144 by late binding, so one handler works for every
        ' listed text box.
        CallByName(sender, Cadena15144, CallType.Let, _colorPalette.ObtenerColor_Foco)
    End Sub
End Class
