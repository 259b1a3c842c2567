Partial Public Class frmStockBase
    Inherits System.Windows.Forms.Form

#Region " DECLARACIONES"

    Friend codigoTipoMovimiento As Integer
    Private IdProductoSeleccionado As Long
    Private IdLoteSeleccionado As String
    Private IdEmpleadoRespMovimiento As Long

    Private codigoProducto As String = ""
#End Region


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        Dim cantidadAut As Double = 0
        Dim cantidadCI As Double = 0
        If validarDatos() = True Then

            ' Obtenemos el nombre del producto seleccionado por si no aparce
            If txtnombre.Text.Length > 0 Then
                ' The name and code are saved before LimpiarDatosPantallaPedido empties the boxes,
                ' so the search can be put back afterwards.
                nombreProducto = txtnombre.Text
            End If
            If txtCodigo.Text.Length > 0 Then
                codigoProducto = txtCodigo.Text
            End If

            'Obtenemos la cantidad a disminuir del producto y, en caso de recambio, se obtiene
            ' la cantidad del producto recambio.
            If codigoTipoMovimiento = 7 Or codigoTipoMovimiento = 8 Or codigoTipoMovimiento = 9 Then
                ' For types 7, 8 and 9 the quantity moved comes from the interior cup box, which
                ' validarDatos has already required to hold a number for these types.
                cantidadAut = txt_udCI.Text
            Else
                cantidadAut = Me.text_Unidades.Text
            End If
            If codigoTipoMovimiento = 4 Or codigoTipoMovimiento = 1 Then
                ' Only types 1 and 4 carry a second quantity; for every other type 0 is passed to
                ' the notice.
                cantidadCI = txt_udCI.Text
            End If

            ' If the quantity exceeds the stock, nothing is cleared or reloaded, so the user can
            ' correct the entered values.
            If TamañoJustificado(cantidadAut) Then

                Dim p As New Point
                ' Adds the container offsets so the notice opens over Panel4 in screen
                ' coordinates.
                p.X = Me.Left + Panel4.Left + 4
                p.Y = Me.Top + fr_cabecera.Top + frHijo.Top + Panel4.Top + 23
                Dim formulario As New frmAviso(codigoTipoMovimiento, "Vas a realizar un " _
                                               & lblTitulo.Text & "", txtNomProd.Text, cantidadAut, cantidadCI, p, _
                                               Panel4.Size)

                ' hay que forzar refresco, porque creo que no tiene tiempo el aviso hasta que se refresque
                Me.Refresh()

                If formulario.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If codigoTipoMovimiento = 7 Or codigoTipoMovimiento = 8 Or codigoTipoMovimiento = 9 Then
                        ' Only these types take the responsible employee from the notice;
                        ' LimpiarDatosPantallaPedido later resets it to -1.
                        IdEmpleadoRespMovimiento = formulario.codempleado
                    End If

                    RealizarMovimientoStock()

                End If
                formulario.Dispose()

                ' The reload and clearing run whether the notice was accepted or cancelled.
                Me.Refresh()

                CargarDatos(sender, e)

                LimpiarDatosPantallaPedido()
                If nombreProducto.Length > 0 Then
                    txtnombre.Text = nombreProducto
                    ' Emptied after use so a later click does not restore a stale search.
                    nombreProducto = ""
                    txtnombre.Focus()
                    txtnombre.SelectAll()

                    RegistroTactil("Buscador nombre: ", txtnombre.Text)

                End If
                ' The code is restored after the name, so when both were set, focus ends on the
                ' code box.
                If codigoProducto.Length > 0 Then
                    txtCodigo.Text = codigoProducto
                    codigoProducto = ""
                    txtCodigo.Focus()
                    txtCodigo.SelectAll()
                    RegistroTactil("Buscador codigo: ", txtCodigo.Text)
                End If

            End If   ' fin tamaño justificado
        End If   ' fin validar datos

    End Sub

    ''' <summary>
    ''' Returns False and shows a notice when the quantity exceeds internal stock (types 8 and 9) or
    ''' current stock (types 3, 5 and 7). Other types always pass. An equal quantity is accepted.
    ''' </summary>
    Private Function TamañoJustificado(ByVal cantidad As Double) As Boolean

        Dim bJustificado As Boolean = True

        'SERVIRPEDIDOS(8) & ANULARSERVIR(9) deben validar la existencia de esta referencia en el StockInterno
        If codigoTipoMovimiento = 8 Or codigoTipoMovimiento = 9 Then
            ' With implicit conversion, the stock text is compared as a number.
            If cantidad > Me.txtStockCInt.Text Then
                bJustificado = False
                MsgBox("Debes mover una cantidad de Stock Interno inferior o igual a ", MsgBoxStyle.Information, "Atención")
            End If
            'CANCELARPEDIDOS(7) & REPONER TELAS Y COMPLEMENTOS SUELTOS(3) & IMPUTAR EXTERNO(5) deben validar existencia en el StockActual
        ElseIf codigoTipoMovimiento = 7 Or codigoTipoMovimiento = 5 Or codigoTipoMovimiento = 3 Then
            'Comprobamos que la cantidad a disminuir tenga existencias
            If cantidad > Me.txtStocActual.Text Then
                bJustificado = False
                MsgBox("Debes mover una cantidad de Stock Actual inferior o igual a ", MsgBoxStyle.Information, "Atención")
            End If
        End If

        Return bJustificado

    End Function

    ''' <summary>
    ''' Returns True only when every box required by the movement type holds a number.
    ''' </summary>
    Private Function validarDatos() As Boolean

        Dim datosValidos As Boolean = False

        ' si es cancelarpedido(7), servirpedido(8) o anularservir(9) necesitamos las unidades de copa interior
        If codigoTipoMovimiento = 7 Or codigoTipoMovimiento = 8 Or codigoTipoMovimiento = 9 Then
            If IsNumeric(txt_udCI.Text) Then
                datosValidos = True
            Else
                MsgBox("Debes informar del producto y la cantidad deseada. ", MsgBoxStyle.Information, "Atención")
                txt_udCI.Focus()
            End If
            ' si es reponertelaycomplementosuelto u identificarstockfisico, debe rellenar el input de unidades aut y si pide ..de copainterior, tb 
        ElseIf codigoTipoMovimiento = 4 Or codigoTipoMovimiento = 1 Then
            ' The units box is checked first, so its message takes priority when both are empty.
            If IsNumeric(text_Unidades.Text) Then
                If IsNumeric(txt_udCI.Text) Then
                    datosValidos = True
                Else
                    MsgBox("Debes informar de las unidades de copa interior. ", MsgBoxStyle.Information, "Atención")
                    txt_udCI.Focus()
                End If
            Else
                MsgBox("Debes informar del producto y la cantidad deseada. ", MsgBoxStyle.Information, "Atención")
                text_Unidades.Focus()
            End If
        ElseIf IsNumeric(text_Unidades.Text) Then
            datosValidos = True
        Else
            MsgBox("Debes informar del producto y la cantidad deseada. ", MsgBoxStyle.Information, "Atención")
            text_Unidades.Focus()
        End If
        Return datosValidos
    End Function

    ''' <summary>
    ''' Tras el aviso, cierra los datos del artículo y vuelve a cargar la lista de artículos para
    ''' ver sus existencias.
    ''' </summary>
    Private Sub CargarDatos(ByVal sender As Object, ByVal e As EventArgs)
        cmdCancelar_Click(sender, e)
        If campoListado <> "" Then MostrarDatosArecodificar(campoListado, codigoListado)
    End Sub

    'Registro de lo que se hace en la pantalla táctil
    Private Sub RegistroTactil(ByVal texto As String, ByVal valor As Object)
        Trace.WriteLine(texto & valor)
    End Sub

    Private Sub LimpiarDatosPantallaPedido()
        txtnombre.Text = ""
        txtCodigo.Text = ""
        ' -1 marks that no product or employee is selected.
        IdProductoSeleccionado = -1
        IdLoteSeleccionado = ""
        IdEmpleadoRespMovimiento = -1
        RegistroTactil("Buscador maxLength: ", -1)
    End Sub
End Class
