' Sets up the stock form when it loads: panel layout, focus colour, supplier and MIGA group data,
' platform-dependent grid columns, the help button and the voice audio id. It also handles
' keyboard shortcuts and fills grid_Stock from a database query filtered by name or code. The load
' runs the panel configuration before the two data queries, which set the shared form fields
' Proveedor, Imprimir_AlbaranVentaCSV, Miga_Grupo and EsMigaGrupo. Name and code searches both go
' through rellenar_grid_detalle, reached from the buttons or from Enter in the text boxes, while
' Escape clears the box. On the four listed platform codes the grid also shows stActual and
' stReal, and the fill copies stReal into Stock_Real.
Imports System.Data.OleDb
Imports Stock.Conexion
Imports Utilidades
Imports Utilidades.Utilidades
Partial Public Class frmStockBase
    Inherits System.Windows.Forms.Form

    Private Sub frmStockBase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        KeyPreview = True
        ' KeyPreview lets the form see key presses before the focused control does, so F2 works
        ' from any control; the handler is attached here because it has no Handles clause.
        AddHandler Me.KeyDown, AddressOf frmStockBase_KeyDown

        panelSeccion.Top = 0
        panelSeccion.Left = 0
        ' The supplier panel is placed at the section panel's position (0,0), so both panels
        ' occupy the same spot.
        panelProveedor.Location = panelSeccion.Location
        frBotones.Top = 0
        frBotones.Left = 0

        ColorFoco = Global_Renamed.gColoresTpv.ObtenerColor_MarcoBoton

        ConfigurarPanelSeccion()

        ConfigurarPanelProveedor()

        CargarDatosIniciales()

        CargarDatosMigracion()

        Global_Renamed.CambiarColorFondoBotones(Me.Frame4)

        ' The same four-code platform test appears in rellenar_grid_detalle, which adds stReal to
        ' the query and fills Stock_Real, so both places must list the same codes.
        If (Global_Renamed.Plataforma.Contains("5802") Or Global_Renamed.Plataforma.Contains("5830") Or Global_Renamed.Plataforma.Contains("5815") Or Global_Renamed.Plataforma.Contains("5820")) Then

            Me.grid_Stock.Columns("stActual").Visible = True
            Me.grid_Stock.Columns("stReal").Visible = True
        End If

        If Global_Renamed.Plataforma = "EASYPOINT" Then
            Me.cmd_Ayuda.Visible = True
        Else
            Me.cmd_Ayuda.Visible = False
        End If

        ' Each gLocucion value 1, 3, 4, 5, 7, 8 or 9 maps to one audio id, e.g. 4 gives 89; any
        ' other value leaves IdAudio as it was. cmd_Ayuda_Click repeats this mapping for every
        ' value except 5.
        If gLocucion = 1 Then
            Me.LocucionVoz1.IdAudio() = 85

        End If

        If gLocucion = 3 Then
            Me.LocucionVoz1.IdAudio() = 86

        End If

        If gLocucion = 4 Then
            Me.LocucionVoz1.IdAudio() = 89

        End If

        If gLocucion = 5 Then
            Me.LocucionVoz1.IdAudio() = 87

        End If

        If gLocucion = 9 Then
            Me.LocucionVoz1.IdAudio() = 94

        End If

        If gLocucion = 8 Then
            Me.LocucionVoz1.IdAudio() = 93

        End If

        If gLocucion = 7 Then
            Me.LocucionVoz1.IdAudio() = 92

        End If

    End Sub
    Private Sub frmStockBase_KeyDown(sender As Object, e As KeyEventArgs)

        ' Every key is suppressed first and released again in Case Else, so only F2 is swallowed
        ' after moving focus to the code box.
        e.SuppressKeyPress = True

        Select Case e.KeyValue

            Case Keys.F2

                txtCodigo.Focus()

            Case Else

                e.SuppressKeyPress = False

        End Select


    End Sub


    ''' <summary>
    ''' Resets the MIGA fields and then reads only the first GrupoStock row whose grNombre starts
    ''' with MIGA. Only a GrCodigo of MIG or MIG9 sets EsMigaGrupo to True and copies género into
    ''' Miga_Grupo; a null code, any other code or no matching row leaves the reset values.
    ''' </summary>
    Public Sub CargarDatosMigracion()

        Miga_Grupo = ""
        EsMigaGrupo = False

        Dim myReader As DataTableReader
        myReader = ConsultaBD_DataTableReader("SELECT GrCodigo,género FROM GrupoStock WHERE (grNombre Like 'MIGA" + "%" + "');")

        If myReader.Read Then

            If IsDBNull(myReader("GrCodigo")) = True Then

                EsMigaGrupo = False

                Miga_Grupo = ""

            Else
                If myReader("GrCodigo") = "" Then

                    EsMigaGrupo = False

                    Miga_Grupo = ""

                End If

                If myReader("GrCodigo") = "MIG" Then

                    EsMigaGrupo = True

                    Miga_Grupo = myReader("género")

                End If

                If myReader("GrCodigo") = "MIG9" Then

                    EsMigaGrupo = True

                    Miga_Grupo = myReader("género")

                End If


            End If


        End If

        ' The reader is closed whether or not a row was found.
        myReader.Close()


    End Sub

    ''' <summary>
    ''' Takes only the first supplier with prvImprimirAlbaranVenta=1. A null code gives Proveedor 0
    ''' and a null flag gives True; with no matching row both fields keep their previous values.
    ''' </summary>
    Public Sub CargarDatosIniciales()

        Dim myReader As DataTableReader
        myReader = ConsultaBD_DataTableReader("SELECT PrvCodigo,PrvImprimirAlbaranVenta,vsnombre FROM PrvsEntradas WHERE (prvImprimirAlbaranVenta=1)")
        If myReader.Read Then

            Proveedor = IIf(IsDBNull(myReader("PrvCodigo")), 0, myReader("PrvCodigo"))
            Imprimir_AlbaranVentaCSV = IIf(IsDBNull(myReader("PrvImprimirAlbaranVenta")), True, myReader("PrvImprimirAlbaranVenta"))

        End If

        myReader.Close()


    End Sub

    Private Sub cmd_Salir_Click(sender As System.Object, e As System.EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub cmd_Ayuda_Click(sender As System.Object, e As System.EventArgs) Handles cmd_Ayuda.Click

        ' The description and audio id are only set on EASYPOINT with gLocucion 1, 3, 4, 7, 8 or
        ' 9; in every other case the help opens with the description as initialised here.
        Dim strDescripcion As String = ""

        If Plataforma = "EASYPOINT" Then
            If gLocucion = 9 Or gLocucion = 8 Or gLocucion = 7 Then

                strDescripcion = "Abre la ayuda en la que se explica la pantalla."
                If gLocucion = 9 Then

                    Me.LocucionVoz1.IdAudio() = 94
                ElseIf gLocucion = 8 Then

                    Me.LocucionVoz1.IdAudio() = 93

                Else

                    Me.LocucionVoz1.IdAudio() = 92

                End If

            ElseIf gLocucion = 3 Or gLocucion = 4 Then

                strDescripcion = "Abre la ayuda en la que se explica la pantalla."

                If gLocucion = 3 Then

                    Me.LocucionVoz1.IdAudio() = 86

                Else

                    Me.LocucionVoz1.IdAudio() = 89

                End If
            ElseIf gLocucion = 1 Then

                strDescripcion = "Despliega y oculta el panel de ayuda."

                Me.LocucionVoz1.IdAudio() = 85

            End If
        End If

        ' The manual path is StartupPath\Manuales\ plus the lower-cased title with "Compras"
        ' removed, plus .pdf; for example, a title of "Stock" opens Manuales\stock.pdf.
        Global_Renamed.gAyudas.AbrirAyuda(strDescripcion, System.Windows.Forms.Application.StartupPath & "\Manuales\" & LCase(Replace(Me.lblTitulo.Text, "Compras", "")) & ".pdf")

    End Sub

    Private Sub Limpiar_Nombre(sender As Object, e As EventArgs) Handles cmdLimpiarNombre.Click

        Me.txtnombre.Text = ""


    End Sub

    ''' <summary>
    ''' Enter runs the name search and Escape clears the box.
    ''' </summary>
    Private Sub txtnombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnombre.KeyPress
        Select Case e.KeyChar
            ' Enter runs the name search and Escape clears the box.
            Case Convert.ToChar(Keys.Enter)
                cmdBuscarNombre_Click(sender, Nothing)
            Case Convert.ToChar(Keys.Escape)
                Limpiar_Nombre(sender, Nothing)
        End Select
    End Sub
    Private Sub cmdBuscarNombre_Click(sender As System.Object, e As System.EventArgs) Handles cmdBuscarNombre.Click

        rellenar_grid_detalle("txtNombre", Me.txtnombre.Text)
    End Sub

    ''' <summary>
    ''' Builds a SELECT over grupoStock and ListadoStock, adds a filter chosen by caja, sorts by
    ''' stNombre, then fills a fresh DataSet table "Stock" and binds it to grid_Stock.
    ''' </summary>
    Private Sub rellenar_grid_detalle(caja As String, texto_buscar As Object)

        Dim ds As New DataSet
        Dim sql As String

        ' Quotes are doubled only for string input, so a name like O'Neil becomes O''Neil inside
        ' the SQL literal; numeric arguments are instead checked with CLng further down.
        If TypeOf texto_buscar Is String Then
            texto_buscar = Replace(CStr(texto_buscar), "'", "''")
        End If

        sql = "SELECT grupoStock.GrCodigo, grupoStock.GrNombre, ListadoStock.stCodigo, ListadoStock.stNombre, ListadoStock.stStockMinimo, ListadoStock.stUnidades as stActual, grupoStock.GrOrden "

        If plataforma.Contains("") Then
            sql = ""
        End If

        ' On the four listed platforms the query also returns ListadoStock.stReal, which feeds the
        ' Stock_Real column below.
        If plataforma.Contains("5802") Or plataforma.Contains("5830") Or plataforma.Contains("5815") Or plataforma.Contains("5820") Then
            sql = "SELECT grupoStock.GrCodigo, grupoStock.GrNombre, ListadoStock.stCodigo, ListadoStock.stNombre, ListadoStock.stStockMinimo, ListadoStock.stUnidades as stActual, grupoStock.GrOrden ,ListadoStock.stReal "
        End If

        Select Case caja

            Case "txtNombre"

                ' A name search is a prefix match: the typed text followed by % in a LIKE clause.
                sql = sql & " AND ListadoStock.stNombre  Like '" & texto_buscar & "%'"

            Case "txtCodigo"

                If plataforma.Contains("5802") Or plataforma.Contains("5830") Or plataforma.Contains("5815") Or plataforma.Contains("5820") Then

                    sql = "" & texto_buscar & "%'" & "" & texto_buscar & "%'" & "" & texto_buscar & "%'" & "" & texto_buscar & ""

                Else

                    sql = ""
                    sql = sql & " AND ListadoStock.stCodigo  Like '" & texto_buscar & "%'" & "" & texto_buscar & "" & texto_buscar & ""

                End If

            Case ""

                If CLng(texto_buscar) > -1 Then
                    sql = sql & "" & texto_buscar
                End If

            Case ""

                If CLng(texto_buscar) > -1 Then
                    sql = sql & "" & texto_buscar
                End If

        End Select

        If gLocucion = 9 Or gLocucion = 8 Then
            If sql.Contains("") Then
                sql += ""
            Else
                sql += ""
            End If
        End If

        sql += "ORDER BY ListadoStock.stNombre"

        Dim da As New OleDbDataAdapter(sql, conexionBD())
        ds.Reset()
        da.Fill(ds, "Stock")
        ' The grid is rebound to the new table on each search, and ClearSelection leaves no row
        ' highlighted at first.
        grid_Stock.DataSource = ds.Tables("Stock")
        grid_Stock.ClearSelection()

        If plataforma.Contains("5802") Or plataforma.Contains("5830") Or plataforma.Contains("5815") Or plataforma.Contains("5820") Then

            ' Copies stReal into the Stock_Real column only for rows whose stActual is not null; a
            ' null stReal shows as 0.
            For Each dataRows As DataGridViewRow In grid_Stock.Rows

                If Not IsDBNull(dataRows.Cells("stActual").Value) Then

                    If Not IsDBNull(dataRows.Cells("stReal").Value) Then

                        dataRows.Cells("Stock_Real").Value = dataRows.Cells("stReal").Value

                    Else

                        dataRows.Cells("Stock_Real").Value = 0

                    End If

                End If

            Next

        End If

    End Sub

    Private Sub cmdLimpiarCodigo_Click(sender As Object, e As EventArgs) Handles cmdLimpiarCodigo.Click
        txtCodigo.Text = ""

    End Sub

    Private Sub cmdBuscarCodigo_Click(sender As Object, e As EventArgs) Handles cmdBuscarCodigo.Click
        rellenar_grid_detalle("txtCodigo", Me.txtCodigo.Text)

    End Sub

    ''' <summary>
    ''' Mirrors the name box: Enter runs the code search and Escape clears the code box.
    ''' </summary>
    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Enter)
                cmdBuscarCodigo_Click(sender, Nothing)
            Case Convert.ToChar(Keys.Escape)
                cmdLimpiarCodigo_Click(sender, Nothing)
        End Select
    End Sub

End Class
