Imports Utilidades.ConexionBD
Imports Utilidades.GestionBD
Imports Utilidades.ConexionesExternas
Imports Buscar
Imports PanelTactil

Partial Public Class frmMovimientos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Date pattern used to write both ends of the date range into the movements query; the form's
    ''' Load handler sets it to yyyy-MM-dd.
    ''' </summary>
    Private formatoFecha As String
    ''' <summary>
    ''' Colour legend strips that CrearBotones adds under each movement button; cmdLimpiar_Click
    ''' disposes them and empties the list before they are built again.
    ''' </summary>
    Private botones As List(Of Button)

    Private Sub CargarMovimientos(boton As Button, colorFondo As Color, tipo As Integer)
        ' The query takes the clicked button's text, the movement type and the inclusive date
        ' range from dtpDesde to dtpHasta; type 4 gets its own fragment.
        Dim sql As String = "" & boton.Text & "" & tipo & "" & IIf(tipo = 4, "" & tipo & "", "" & tipo) & "" & Format(dtpDesde.Value, formatoFecha) & "" & Format(dtpHasta.Value, formatoFecha) & ""
        If Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Then
            sql = "" & boton.Text & "" & tipo & "" & IIf(tipo = 4, "" & tipo & "", "" & tipo) & "" & Format(dtpDesde.Value, formatoFecha) & "" & Format(dtpHasta.Value, formatoFecha) & ""
        End If
        ' A Tag of -1 means no product is chosen, so every product's movements load; any other Tag
        ' limits the rows to that product.
        If lblNomProducto.Tag <> -1 Then sql = sql & "" & lblNomProducto.Tag
        sql &= ""
        ' Rows are appended without clearing, so several movement buttons build one combined list,
        ' each type in its own colour.
        Dim lector As DataTableReader = conexion.ConsultaBD_DataTableReader(sql)
        While lector.Read()
            gridStock.Rows.Add()
            ' The row just added is the last one, so its index is Count - 1.
            Dim indice As Integer = gridStock.Rows.Count - 1
            With gridStock.Rows(indice)
                .Cells("").Value = lector("")
                .Cells("").Value = lector("")
                .Cells("").Value = lector("")
                ' Stock is looked up separately for each row, which means one extra query per
                ' movement read.
                .Cells("").Value = Globales.ObtenerStockProducto(conexion, CLng(lector("")))
                .Cells("").Value = lector("")
                .Cells("").Value = lector("")
                Select Case tipo
                    Case 1
                        If Not IsDBNull(lector("")) Then
                            .Cells("").Value = "" & lector("")
                        Else
                            .Cells("").Value = ""
                        End If
                    Case 2, 6
                        If Not IsDBNull(lector("")) Then .Cells("").Value = "" & lector("")
                    Case 7, 8, 9
                        If Not IsDBNull(lector("")) Then .Cells("").Value = lector("")
                End Select
                ' Starts at 0 and is shown in the next cell as whatever ObtenerUnidadMedida leaves
                ' in it.
                If Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Or Globales.ModulosActivos.Contains("") Then
                    If Not IsDBNull(lector("")) Then
                        Dim cantidad As Double = 0
                        .Cells("").Value = lector("") & "" & Globales.ObtenerUnidadMedida(conexion, CLng(lector("")), CStr(lector("")), cantidad)
                        .Cells("").Value = cantidad
                    End If
                End If
                .DefaultCellStyle.BackColor = colorFondo
                .Cells("").Value = IIf(IsDBNull(lector("")), "", lector(""))
                ' A value of 10 in this field replaces the value just written to the cell.
                If lector("") = 10 Then .Cells("").Value = ""
                .Cells("").Value = lector("")
            End With
        End While
        lector.Close()
        gridStock.ClearSelection()
    End Sub

    Private Sub cmdLimpiar_Click(sender As Object, e As EventArgs) Handles cmdLimpiar.Click
        dtpBuscarDesde.Value = Now
        dtpBuscarHasta.Value = Now
        dtpDesde.Value = Now
        ' Both ends are set to the same instant, so the range starts as a single day.
        dtpHasta.Value = dtpDesde.Value
        ' The old strips are hidden and disposed before CrearBotones runs; otherwise each reset
        ' would add a second strip under every button.
        For Each boton As Button In botones
            boton.Visible = False
            boton.Dispose()
        Next
        botones.Clear()
        gridStock.Rows.Clear()
        lblNomProducto.Text = ""
        ' Restores the -1 marker that CargarMovimientos and cmdBuscar_MouseLeave read as "no
        ' product".
        lblNomProducto.Tag = -1
        lblNomProducto.Visible = False
        cmdBuscar.Visible = True
        CrearBotones()
        gridStock.Visible = True
    End Sub

    ''' <summary>
    ''' Linear search by control Name that stops at the first match; an empty list returns False.
    ''' </summary>
    Private Function ExisteBoton(nombre As String) As Boolean
        Dim encontrado As Boolean = False
        Dim i As Integer = 0
        While Not encontrado And i < botones.Count
            If botones(i).Name = nombre Then
                encontrado = True
            Else
                i += 1
            End If
        End While
        Return encontrado
    End Function

    Private Sub cmdBuscar_Click(sender As Object, e As EventArgs) Handles cmdBuscar.Click
        Dim resultado As String
        Dim buscador As New Buscar.Productos()
        resultado = buscador.Buscar(Globales.ConexionGeneral)
        ' An empty result leaves the current filter and label unchanged.
        If resultado <> "" Then
            Dim idProducto As String = Split(resultado, "")(0)
            Dim nombre As String = Split(resultado, "")(1)
            lblNomProducto.Tag = idProducto
            ' The label text is read again from the database by id.
            lblNomProducto.Text = ObtenerNombreProducto(conexion, idProducto)
            lblNomProducto.Visible = True
            cmdBuscar.Visible = False
        End If
    End Sub

    Private Function ObtenerNombreProducto(conexion As Utilidades.ConexionBD, idProducto As String) As String
        Dim nombre As String = ""
        Dim lector As DataTableReader = conexion.ConsultaBD_DataTableReader("" & idProducto)
        ' Only the first row is read; a missing row or a null name gives an empty string.
        If lector.Read() Then nombre = CStr(IIf(IsDBNull(lector("")), "", lector("")))
        lector.Close()
        Return nombre
    End Function

    ''' <summary>
    ''' Hovering the product name swaps it for the search button so another product can be picked.
    ''' </summary>
    Private Sub lblNomProducto_MouseMove(sender As Object, e As MouseEventArgs) Handles lblNomProducto.MouseMove
        lblNomProducto.Visible = False
        cmdBuscar.Visible = True
    End Sub

    Private Sub cmdBuscar_MouseLeave(sender As Object, e As EventArgs) Handles cmdBuscar.MouseLeave
        ' The name comes back only while a product is selected.
        If lblNomProducto.Tag <> -1 Then
            cmdBuscar.Visible = False
            lblNomProducto.Visible = True
        End If
    End Sub

End Class
