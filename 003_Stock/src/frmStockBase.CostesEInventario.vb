' Partial form class that reads per-article unit costs from the local database, filters numeric
' key input and starts a stock inventory. Each cost helper builds a query and reads only the first
' row through a DataTableReader on the shared connection. A missing row or DB null becomes 0, and
' the reader is closed before returning. Starting an inventory needs confirmation in
' frmAvisoInventario. It then writes seed rows into the temporary article and warehouse-line
' tables, updates them through Update_BD_Local, and lists the articles whose family appears in the
' temporary article table. Two nested classes each hold a code plus four read-only strings.
Partial Public Class frmStockBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Single connection used by every query and write here, taken from BD_Local when the form
    ''' instance is created.
    ''' </summary>
    Dim conec As Utilidades.ConexionBD = BD_Local

    Dim IdArticulo As Long
    ''' <summary>
    ''' Number of decimal places the key filter allows in the cost and price boxes.
    ''' </summary>
    Dim decimales As Integer

    ''' <summary>
    ''' The signature matches EventHandler, so this can be wired to any control event to return
    ''' focus to the name box.
    ''' </summary>
    Private Sub EnfocarNombre(sender As Object, e As EventArgs)
        txtnombre.Focus()
    End Sub

#Region "Funciones Auxiliares"

    ''' <summary>
    ''' Appends the article code to a resource query and reads the cost column, whose name also
    ''' comes from resources. IIf evaluates both branches, so the column is read twice before CDbl
    ''' converts the chosen Object; no row keeps 0.0.
    ''' </summary>
    Private Function Coste_Final_UN(ByVal CodArticulo As Long) As Double
        Dim Coste As Double = 0.0

        Dim sql As String = My.Resources.Cte_Etiqueta_ConsultaBBDD.SQL_Consulta_CosteFinal_Articulo & CodArticulo
        Dim Dtr As DataTableReader = conec.ConsultaBD_DataTableReader(sql)
        If Dtr.Read Then
            Coste = CDbl(IIf(IsDBNull(Dtr.Item(My.Resources.Cte_Etiqueta_ConsultaBBDD.coste_final_UN)), 0, Dtr.Item(My.Resources.Cte_Etiqueta_ConsultaBBDD.coste_final_UN)))
        End If
        Dtr.Close()

        Return Coste

    End Function

    ''' <summary>
    ''' Runs the same query as Coste_Final_UN but names the column with a literal, so the two return
    ''' the same value only while the resource holds that same column name.
    ''' </summary>
    Private Function Coste_Un_final(ByVal CodArticulo As Long) As Double
        Dim Coste As Double = 0.0

        Dim sql As String = My.Resources.Cte_Etiqueta_ConsultaBBDD.SQL_Consulta_CosteFinal_Articulo & CodArticulo
        Dim Dtr As DataTableReader = conec.ConsultaBD_DataTableReader(sql)
        If Dtr.Read Then
            Coste = CDbl(IIf(IsDBNull(Dtr.Item("coste_final_UN")), 0, Dtr.Item("coste_final_UN")))
        End If
        Dtr.Close()

        Return Coste

    End Function

    ''' <summary>
    ''' Returns coste_final_UN from the newest sales line (highest cod_linea) of type Albaran_Venta
    ''' for this article and exact discount text. If no line matches, the result is 0. Single quotes
    ''' in Dto are doubled, so 5'x is sent as '5''x' inside the literal.
    ''' </summary>
    Private Function Coste_ultinet_lin(ByVal CodArticulo As Long, ByVal Dto As String) As Double
        Dim Coste As Double
        Dim sql As String

        sql = "SELECT coste_final_UN FROM " & Utilidades.CTE_Basedatos.BBDD & "clientes_lineas" &
            " WHERE clientes_lineas.cod_articulo= " & CodArticulo &
            " AND clientes_lineas.lin_dto = '" & Replace(Dto, "'", "''") & "'" &
            " AND clientes_lineas.tipo_documento = 'Albaran_Venta'" &
            " ORDER BY clientes_lineas.cod_linea DESC LIMIT 1"

        Dim Dtr As DataTableReader = conec.ConsultaBD_DataTableReader(sql)
        If Dtr.Read Then
            ' If() short-circuits, unlike IIf, so CDbl only runs on a non-null value.
            Coste = If(IsDBNull(Dtr.Item("coste_final_UN")), 0, CDbl(Dtr.Item("coste_final_UN")))
        Else
            Coste = 0
        End If

        Dtr.Close()

        Return Coste
    End Function

    Private Function Consulta_Valor_Articulo(ByVal CodArticulo As Long) As Double
        Dim Valor As Double = 0.0

        Dim sql As String = "" & CodArticulo
        Dim Dtr As DataTableReader = conec.ConsultaBD_DataTableReader(sql)
        If Dtr.Read Then
            Valor = CDbl(IIf(IsDBNull(Dtr.Item("")), 0, Dtr.Item("")))
        End If
        Dtr.Close()

        Return Valor

    End Function

    Private Function Consulta_Valor_Articulo2(ByVal CodArticulo As Long) As Double
        Dim Valor As Double = 0.0

        Dim sql As String = "" & CodArticulo
        Dim Dtr As DataTableReader = conec.ConsultaBD_DataTableReader(sql)
        If Dtr.Read Then
            Valor = CDbl(IIf(IsDBNull(Dtr.Item("")), 0, Dtr.Item("")))
        End If
        Dtr.Close()

        Return Valor

    End Function

#End Region

#Region "Funciones Controles"

    ''' <summary>
    ''' Handles both the cost and price boxes. The character returned by textoNumerico, given the
    ''' key, the sending box and the decimals setting, replaces the one typed.
    ''' </summary>
    Private Sub txtCoste_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCoste.KeyPress, txtPrecio.KeyPress
        Dim Comprobacion As New Utilidades.Comprobaciones
        e.KeyChar = Comprobacion.textoNumerico(e.KeyChar, sender, decimales)
    End Sub
#End Region

#Region "Proceso Inventario Articulos"

    ''' <summary>
    ''' Nothing is written unless the warning dialog returns OK. The first insert seeds an article
    ''' row with family 10 and today's short date as both sale and creation dates. The second
    ''' inserts a warehouse-line row dated today.
    ''' </summary>
    Private Sub cmdComenzarInventario_Click(sender As Object, e As EventArgs) Handles cmdComenzarInventario.Click
        Dim frm As New frmAvisoInventario
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim numLinea As Long = 0
            Dim sql1 As String = "INSERT INTO " & Global.Stock.Cte_Tablas.TablaArticulos_Temp & "(cod_familia,fecha_venta,fecha_alta) Values(" & 10 & ",'" & Date.Now.ToShortDateString & "','" & Date.Now.ToShortDateString & "')"
            numLinea = conec.GrabacionBD(sql1)

            sql1 = "INSERT INTO " & Global.Stock.Cte_Tablas.TablaArticulos_Lin_Alm_Temp & "(f_inventario) Values('" & Date.Now.ToShortDateString & "')"
            numLinea = conec.GrabacionBD(sql1)

            ' Caja is appended unquoted, while the main warehouse and sale date are each wrapped
            ' in single quotes, in that order.
            Dim values As String = ""
            values = values & Cte_Tablas.Caja & ""   'caja --> valor predeterminado
            values = values & ",'" & Cte_Tablas.almacen_principal & "'"   '--> almacen principal
            values = values & ",'" & Cte_Tablas.Fecha_Venta & "'"   'Fecha_venta
            conec.Update_BD_Local(Cte_Tablas.TablaArticulos_Lin_Alm_Temp, values, "", False, "", False, "", "", "", -1)

            If UCase(EntornoApp.TextoEstado).Contains("INVENTARIO") Or UCase(EntornoApp.TextoEstado).Contains("CANCELAR") Or EntornoApp.TextoEstado.Contains("ANULAR") Or EntornoApp.TextoEstado.Contains("") Then
                'iniciamos el inventario
                values = ""
                conec.Update_BD_Local(Cte_Tablas.T_familias, values, "", False, "", False, "", "", "", -1)
            End If
            ' Runs after the writes so the listing reflects the families now in the temporary
            ' table.
            ConsultaFamiliasInventario()
        End If
        ' Disposed whatever the dialog result, since a form shown with ShowDialog is not disposed
        ' when it closes.
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Lista los artículos de las familias del inventario.
    ''' </summary>
    Private Sub ConsultaFamiliasInventario()
        ' The filter is a subquery, so the list follows whatever families the temporary table
        ' holds at call time.
        ListarArticulos("articulos.cod_familia IN (SELECT cod_familia FROM " & Global.Stock.Cte_Tablas.TablaArticulos_Temp & ")")
    End Sub

    ''' <summary>
    ''' Shared by both unit boxes. Because sender is typed Object, .Text is resolved late at run
    ''' time. Any number above 10000 clears the box, e.g. 10001 is cleared while 10000 stays.
    ''' </summary>
    Private Sub txt_udCI_TextChanged(sender As Object, e As EventArgs) Handles text_Unidades.TextChanged, txt_udCI.TextChanged
        If IsNumeric(sender.Text) Then
            If CDbl(sender.Text) > 10000 Then
                ' Clearing the text raises TextChanged again. The numeric check ends that second
                ' pass.
                sender.Text = ""
            End If
        End If
    End Sub

#End Region

    'EVENTO DE SALIDA DE VOZ
    Private Sub LocucionVoz1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocucionVoz1.Load
    End Sub

    ''' <summary>
    ''' Immutable row holder: a code and four string values set once in the constructor and exposed
    ''' only through read-only properties.
    ''' </summary>
    Private Class FilaDatos
        Private _codigo As String
        Private _dato1 As String
        Private _dato2 As String
        Private _dato3 As String
        Private _dato4 As String

        Public Sub New(ByVal valorCodigo As String, ByVal valorDato1 As String, ByVal valorDato2 As String, ByVal valorDato3 As String, ByVal valorDato4 As String)
            _codigo = valorCodigo
            _dato1 = valorDato1
            _dato2 = valorDato2
            _dato3 = valorDato3
            _dato4 = valorDato4
        End Sub

        Public ReadOnly Property Codigo As String
            Get
                Return _codigo
            End Get
        End Property

        Public ReadOnly Property Dato1 As String
            Get
                Return _dato1
            End Get
        End Property

        Public ReadOnly Property Dato2 As String
            Get
                Return _dato2
            End Get
        End Property

        Public ReadOnly Property Dato3 As String
            Get
                Return _dato3
            End Get
        End Property

        Public ReadOnly Property Dato4 As String
            Get
                Return _dato4
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as FilaDatos but a distinct type, so an instance of one cannot be passed where
    ''' the other is expected.
    ''' </summary>
    Private Class FilaDatosAux
        Private _codigo As String
        Private _dato1 As String
        Private _dato2 As String
        Private _dato3 As String
        Private _dato4 As String

        Public Sub New(ByVal valorCodigo As String, ByVal valorDato1 As String, ByVal valorDato2 As String, ByVal valorDato3 As String, ByVal valorDato4 As String)
            _codigo = valorCodigo
            _dato1 = valorDato1
            _dato2 = valorDato2
            _dato3 = valorDato3
            _dato4 = valorDato4
        End Sub

        Public ReadOnly Property Codigo As String
            Get
                Return _codigo
            End Get
        End Property

        Public ReadOnly Property Dato1 As String
            Get
                Return _dato1
            End Get
        End Property

        Public ReadOnly Property Dato2 As String
            Get
                Return _dato2
            End Get
        End Property

        Public ReadOnly Property Dato3 As String
            Get
                Return _dato3
            End Get
        End Property

        Public ReadOnly Property Dato4 As String
            Get
                Return _dato4
            End Get
        End Property
    End Class

End Class
