' Looks up a product by the text typed in the code box and, when one is found, rebuilds the stock
' view for it. Each change of txtcodigo copies the search date range into the display pickers and
' calls BuscarProducto_Por_Codigo. That method builds a query from the user's assigned channels
' and the search type, and takes the ID from the first row returned. It then clears the previous
' buttons and grid, calls CrearBotones, shows the product name and clicks each movement button.
' The focus events only change the box's colour and select its text.
Imports Utilidades

Partial Public Class frmMovimientos
    Inherits Form

    Dim BD As ConexionBD
    ''' <summary>
    ''' Buttons left from an earlier search; they are disposed and the list is emptied each time a
    ''' product is found.
    ''' </summary>
    Dim BotonesBusqueda As List(Of Button)

#Region "Buscar Producto con mov por Codigo"
    ''' <summary>
    ''' Buscamos un producto con movimientos por codigo
    ''' </summary>
    ''' <param name="Tipo">tipo de busqueda</param>
    ''' <param name="Valor">valor a buscar</param>
    ''' <remarks></remarks>
    Private Sub BuscarProducto_Por_Codigo(Tipo As String, Valor As Object)

        Dim SelectBuscar As String = ""
        ' The checks run in order, so when purchase and sales-type channels are both assigned, the
        ' second assignment wins.
        If TVariables.Canales_Asignados.Contains("compras") Then
            SelectBuscar = ""
        End If
        If TVariables.Canales_Asignados.Contains("ventas") Or TVariables.Canales_Asignados.Contains("traspaso_tiendas") Or TVariables.Canales_Asignados.Contains("devolucion") Or TVariables.Canales_Asignados.Contains("baja") Then
            SelectBuscar = ""
        End If

        Select Case Tipo
            Case ""
                SelectBuscar = SelectBuscar & "" & Valor & ""
            Case "codigo"
                ' Doubling single quotes keeps a quote in the typed code inside the SQL literal.
                ' The value is inserted four times for sales-type channels and three times
                ' otherwise.
                Dim ValorSQL As String = Replace(CStr(Valor), "'", "''")
                If TVariables.Canales_Asignados.Contains("ventas") Or TVariables.Canales_Asignados.Contains("traspaso_tiendas") Or TVariables.Canales_Asignados.Contains("devolucion") Or TVariables.Canales_Asignados.Contains("baja") Then
                    SelectBuscar = "" & ValorSQL & "'" & "" & ValorSQL & "'" & "" & ValorSQL & "'" & "" & ValorSQL & "')"
                Else
                    SelectBuscar = ""
                    SelectBuscar = SelectBuscar & "" & ValorSQL & "'" & "" & ValorSQL & "" & ValorSQL & "')"
                End If
            Case ""
                ' CLng throws on non-numeric input, and a negative value leaves the query
                ' unchanged.
                If CLng(Valor) > -1 Then SelectBuscar = SelectBuscar & "" & Valor
            Case ""
                If CLng(Valor) > -1 Then SelectBuscar = SelectBuscar & "" & Valor
        End Select

        ' Only IDProd > 0 continues, so a returned ID of zero counts as not found, just like no
        ' row.
        Dim IDProd As Integer = -1

        Dim dtr As DataTableReader = BD.ConsultaBD_DataTableReader(SelectBuscar)

        ' Only the first matching row is used.
        If dtr.Read Then
            'si existe el codigo sacamos el nombre
            IDProd = dtr("ID")
        End If
        dtr.Close()

        If IDProd > 0 Then

            ' The list is cleared only after the loop, so it isn't modified while being
            ' enumerated.
            For Each btn In BotonesBusqueda
                btn.Visible = False
                btn.Dispose()
            Next
            BotonesBusqueda.Clear()


            gridStock.Rows.Clear()
            lblNomProducto.Text = ""
            lblNomProducto.Tag = -1
            lblNomProducto.Visible = False
            cmdBuscar.Visible = True


            Call CrearBotones()
            gridStock.Visible = True


            lblNomProducto.Tag = IDProd
            lblNomProducto.Text = ObtenerNombreProducto(BD, IDProd)
            lblNomProducto.Visible = True
            cmdBuscar.Visible = False

            ' PerformClick runs each button's Click handler in this order, as if the user pressed
            ' it.
            cmdEntradas.PerformClick()
            cmdVentas.PerformClick()
            cmdRegularizaciones.PerformClick()
            cmdDevVentas.PerformClick()
            cmdInventarios.PerformClick()
            cmdDevProv.PerformClick()
            If TVariables.Canales_Asignados <> "fullstock" Or Not TVariables.Canales_Asignados.Contains("") Or TVariables.Canales_Asignados <> "consulta" Or Not TVariables.Canales_Asignados.Contains("compras") Or Not TVariables.Canales_Asignados.Contains("ventas") Or Not TVariables.Canales_Asignados.Contains("traspaso_tiendas") Or Not TVariables.Canales_Asignados.Contains("baja") Or Not TVariables.Canales_Asignados.Contains("devolucion") Then
                cmdDevConsumo.PerformClick()
                cmdTraspasos.PerformClick()
                cmdBajaConsumo.PerformClick()
            End If

        End If
    End Sub
#End Region

#Region "Los eventos de los txt del codigo y buscar del producto"

    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged
        With txtcodigo
            ' Every non-empty change triggers a new search, while emptying the box leaves the
            ' current view as it is.
            If txtcodigo.Text.Length > 0 Then
                ' The dates are copied before the search, so the display range already matches
                ' when the movement buttons are clicked.
                dtpDesde.Value = dtpBuscarDesde.Value
                dtpHasta.Value = dtpBuscarHasta.Value

                Call BuscarProducto_Por_Codigo("codigo", txtcodigo.Text)
            End If
        End With
    End Sub

    Private Sub txtcodigo_Enter(sender As Object, e As EventArgs) Handles txtcodigo.Enter
        With txtcodigo
            ' The text is selected on entry, so typing replaces the old code.
            .BackColor = TVariables.TColor.ObtenerColor_Foco
            .SelectAll()
        End With
    End Sub

    Private Sub txtcodigo_Leave(sender As Object, e As EventArgs) Handles txtcodigo.Leave
        With txtcodigo
            .BackColor = TVariables.TColor.ObtenercolorTextBox
        End With
    End Sub

#End Region

End Class
