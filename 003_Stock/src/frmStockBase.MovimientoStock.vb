Imports Stock.Funciones
Imports Utilidades
Imports Procesos
Partial Public Class frmStockBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Graba el movimiento del tipo de la pantalla sobre el artículo elegido.
    ''' </summary>
    Private Sub RealizarMovimientoStock()
        ' intTipoMov and Referencia are form fields that Entradas reads instead of taking
        ' parameters, so they must be set before the call; Referencia gets the article id that the
        ' grid click stored, or -1 after cancelling.
        intTipoMov = codigoTipoMovimiento
        Referencia = id_stockLin
        Entradas()
    End Sub

    ''' <summary>
    ''' Builds two field lists from the form boxes. QueryReferencias becomes the movement row
    ''' written by Insert_BD_Local, and Query becomes the stock, cost and price update sent to
    ''' Update_BD_Local. The Select on intTipoMov decides which stock counters change and by which
    ''' box.
    ''' </summary>
    Private Sub Entradas()
        ' Actualiza starts as the connection state and goes to both writes. It is turned off for
        ' the one strTipoMov text tested here and again in cases 7, 8 and 9.
        Dim Actualiza As Boolean = Hay_ConexionInternet
        If Hay_ConexionInternet And strTipoMov = CrearMensaje(35348) Then Actualiza = False
        Dim QueryReferencias As String = ""
        Dim Query As String = ""
        ' Every value is written as CrearMensaje(key) & value & CrearMensaje(10540), so the same
        ' closing piece follows each value in both lists.
        QueryReferencias = QueryReferencias & CrearMensaje(35365) & Referencia & CrearMensaje(10540)
        ' Los textos van entre comillas en las listas de campos: sus comillas simples se doblan.
        QueryReferencias = QueryReferencias & CrearMensaje(35380) & Replace(txtNomProd.Text, "'", "''") & CrearMensaje(10540)
        QueryReferencias = QueryReferencias & CrearMensaje(35395) & intTipoMov & CrearMensaje(10540)
        'Segun el tipo de movimiento distinguimos cuantas unidades existen en la tienda, en el CI y en la clinica
        Select Case intTipoMov
            ' When the user group contains any of the four texts and strAlmacen differs from
            ' CrearMensaje(3608), only one field is written: StockTotal for that warehouse plus
            ' the units. Otherwise three counters rise. For example, with StockAlmacen 10,
            ' StockTienda 4, CentralInt 1, units 3 and consumption 2, the values written are 15, 7
            ' and 3.
            Case 1 ' ALTA: ENTRADA de producto de la tienda
                If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
                    Query = Query & CrearMensaje(35406) & StockTotal(Referencia, strAlmacen) + Val(text_Unidades.Text) & CrearMensaje(10540)
                Else
                    ' These groups convert with CDbl, which throws on an empty or non-numeric box.
                    ' The other groups use Val, which reads the leading number, so Val("") is 0
                    ' and Val("3x") is 3.
                    If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                        Query = Query & CrearMensaje(35419) & StockAlmacen(Referencia) + CDbl(text_Unidades.Text) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) + CDbl(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35436) & CentralInt(Referencia) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Else
                        Query = Query & CrearMensaje(35419) & StockAlmacen(Referencia) + Val(text_Unidades.Text) + Val(txt_udCI.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) + Val(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35436) & CentralInt(Referencia) + Val(txt_udCI.Text) & CrearMensaje(10540)
                    End If
                End If
            ' The units move from the shop to the clinic in one step: with StockTienda 8,
            ' StockClinica 1 and 2 units, the values written are 6 and 3.
            Case 3 ' BAJA: SALIDA de producto de la tienda
                If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
                    Query = Query & CrearMensaje(35406) & StockTotal(Referencia, strAlmacen) - Val(text_Unidades.Text) & CrearMensaje(10540)
                Else
                    If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                        Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + CDbl(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - CDbl(text_Unidades.Text) & CrearMensaje(10540)
                    Else
                        Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + Val(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - Val(text_Unidades.Text) & CrearMensaje(10540)
                    End If
                End If
            ' Unlike the other cases, the typed units are written as they are, not added to or
            ' subtracted from a current stock value, and CrearMensaje(35509) is appended between
            ' them and the consumption units.
            Case 4 ' BAJA: Del CI a la tienda
                If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
                    Query = Query & CrearMensaje(35406) & Val(text_Unidades.Text) & CrearMensaje(10540)
                Else
                    If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                        Query = Query & CrearMensaje(35492) & CDbl(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & CDbl(text_Unidades.Text) & CrearMensaje(10540)
                        Query &= CrearMensaje(35509)
                        Query = Query & CrearMensaje(35528) & CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Else
                        Query = Query & CrearMensaje(35492) & Val(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & Val(text_Unidades.Text) & CrearMensaje(10540)
                        Query &= CrearMensaje(35509)
                        Query = Query & CrearMensaje(35528) & Val(txt_udCI.Text) & CrearMensaje(10540)
                    End If
                End If
                ' For type 4 only, the consumption units are also recorded in the movement row,
                ' under the CrearMensaje(35569) field.
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    QueryReferencias = QueryReferencias & CrearMensaje(35569) & CDbl(txt_udCI.Text) & CrearMensaje(10540)
                Else
                    QueryReferencias = QueryReferencias & CrearMensaje(35569) & Val(txt_udCI.Text) & CrearMensaje(10540)
                End If
            ' The stock arithmetic is the same as in case 3: the units are added to StockClinica
            ' and subtracted from StockTienda.
            Case 5 ' ALTA: Del CI a la tienda
                If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
                    Query = Query & CrearMensaje(35406) & StockTotal(Referencia, strAlmacen) - Val(text_Unidades.Text) & CrearMensaje(10540)
                Else
                    If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                        Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + CDbl(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - CDbl(text_Unidades.Text) & CrearMensaje(10540)
                    Else
                        Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + Val(text_Unidades.Text) & CrearMensaje(10540)
                        Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - Val(text_Unidades.Text) & CrearMensaje(10540)
                    End If
                End If
                ' Esto es por si se está dando de alta y realizando desde el modo asistido, reproducimos el audio 87: Y ahora lleva el artículo a su ubicación.
                LocucionVoz1.IdAudio = 87
            ' Types 7, 8 and 9 record UnidadesClinica in the movement row, take their quantity
            ' from txt_udCI instead of text_Unidades, and set Actualiza to False.
            Case 7 ' BAJA: Del CI a la clinica
                QueryReferencias = QueryReferencias & CrearMensaje(35598) & UnidadesClinica & CrearMensaje(10540)
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    ' For example, with StockClinica 0, StockTienda 10, CentralInt 4 and txt_udCI
                    ' 3, the values written are 3, 7 and 7.
                    Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                Else
                    Query = Query & CrearMensaje(35477) & StockClinica(Referencia) + Val(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35406) & StockTienda(Referencia) - Val(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) + Val(txt_udCI.Text) & CrearMensaje(10540)
                End If
                Actualiza = False
            ' Only the CentralInt field changes here. It is lowered by txt_udCI, and no shop or
            ' clinic counter is written.
            Case 9 ' ALTA: Del CI a la clinica
                QueryReferencias = QueryReferencias & CrearMensaje(35598) & UnidadesClinica & CrearMensaje(10540)
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) - CDbl(txt_udCI.Text) & CrearMensaje(10540)
                Else
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) - Val(txt_udCI.Text) & CrearMensaje(10540)
                End If
                Actualiza = False
            ' This reverses case 7: the clinic and CentralInt lose txt_udCI and the shop gains it.
            ' For example, clinic 5, shop 2, CentralInt 6 and 1 unit give 4, 3 and 5.
            Case 8
                QueryReferencias = QueryReferencias & CrearMensaje(35598) & UnidadesClinica & CrearMensaje(10540)
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    Query = Query & CrearMensaje(35477) & StockClinica(Referencia) - CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35406) & StockTienda(Referencia) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) - CDbl(txt_udCI.Text) & CrearMensaje(10540)
                Else
                    Query = Query & CrearMensaje(35477) & StockClinica(Referencia) - Val(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35406) & StockTienda(Referencia) + Val(txt_udCI.Text) & CrearMensaje(10540)
                    Query = Query & CrearMensaje(35617) & CentralInt(Referencia) - Val(txt_udCI.Text) & CrearMensaje(10540)
                End If
                Actualiza = False
        End Select
        ' The quantity recorded in the movement row is txt_udCI for types 7 to 9, the sum of both
        ' boxes for type 1 (3 and 2 give 5), and text_Unidades for every other type.
        If intTipoMov = 7 Or intTipoMov = 8 Or intTipoMov = 9 Then
            If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                QueryReferencias = QueryReferencias & CrearMensaje(35658) & CDbl(txt_udCI.Text) & CrearMensaje(10540)
            Else
                QueryReferencias = QueryReferencias & CrearMensaje(35658) & Val(txt_udCI.Text) & CrearMensaje(10540)
            End If
        Else
            If intTipoMov = 1 Then
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    QueryReferencias = QueryReferencias & CrearMensaje(35658) & CDbl(text_Unidades.Text) + CDbl(txt_udCI.Text) & CrearMensaje(10540)
                Else
                    QueryReferencias = QueryReferencias & CrearMensaje(35658) & Val(text_Unidades.Text) + Val(txt_udCI.Text) & CrearMensaje(10540)
                End If
            Else
                If sGrupoU = CrearMensaje(794) Or sGrupoU = CrearMensaje(735) Or sGrupoU.Contains(CrearMensaje(769)) Or sGrupoU.Contains(CrearMensaje(815)) Then
                    QueryReferencias = QueryReferencias & CrearMensaje(35658) & CDbl(text_Unidades.Text) & CrearMensaje(10540)
                Else
                    QueryReferencias = QueryReferencias & CrearMensaje(35658) & Val(text_Unidades.Text) & CrearMensaje(10540)
                End If
            End If
        End If
        ' The cost box text is inserted with its single quotes doubled, the same treatment the
        ' product name gets.
        QueryReferencias = QueryReferencias & CrearMensaje(35677) & Replace(txtCoste.Text, "'", "''") & CrearMensaje(10540)

        ' Empty observations are replaced by the CrearMensaje(10433) text, so the field never
        ' receives an empty value.
        QueryReferencias = QueryReferencias & CrearMensaje(35690) & IIf(txtObs.Text = "", CrearMensaje(10433), Replace(txtObs.Text, "'", "''")) & CrearMensaje(10540)
        ' The date is today's short date in the current culture format, written as text with no
        ' time part.
        QueryReferencias = QueryReferencias & CrearMensaje(35717) & System.DateTime.Now.ToShortDateString & CrearMensaje(10540)


        ' This extra fragment is added only when the group contains CrearMensaje(815) and the type
        ' is 7, 8 or 9.
        If sGrupoU.Contains(CrearMensaje(815)) Then
            If intTipoMov = 7 Or intTipoMov = 8 Or intTipoMov = 9 Then
                QueryReferencias &= CrearMensaje(35730)
            End If
        End If
        ' This is the same group and warehouse test used in the cases, so the movement row names
        ' strAlmacen exactly when the stock change above targeted that warehouse.
        If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
            QueryReferencias = QueryReferencias & CrearMensaje(35751) & strAlmacen & CrearMensaje(10540)
        End If
        ' The movement row is inserted before the stock update runs, and both calls use the same
        ' strTipoMov and Actualiza values.
        BD_Local.Insert_BD_Local(CrearMensaje(35788), QueryReferencias, strTipoMov, Actualiza, "")

        ' Cost and price are appended for every movement type, including 7 to 9, so each accepted
        ' movement also writes the current cost and price boxes.
        Query = Query & CrearMensaje(35817) & Replace(txtCoste.Text, "'", "''") & CrearMensaje(10540)
        Query = Query & CrearMensaje(35830) & Replace(txtPrecio.Text, "'", "''") & CrearMensaje(10540)

        ' With the same test, the update goes to the CrearMensaje(35845) table, filtered by both
        ' Referencia and strAlmacen. Otherwise it goes to the CrearMensaje(34188) table, filtered
        ' by Referencia alone, matching the single-field and multi-field branches of the cases.
        If (sGrupoU.Contains(CrearMensaje(855)) Or sGrupoU.Contains(CrearMensaje(910)) Or sGrupoU.Contains(CrearMensaje(891)) Or sGrupoU.Contains(CrearMensaje(876))) And strAlmacen <> CrearMensaje(3608) Then
            BD_Local.Update_BD_Local(CrearMensaje(35845), Query, strTipoMov, Actualiza, CrearMensaje(35876) & Referencia & CrearMensaje(35905) & strAlmacen & CrearMensaje(24999), False, "", "", "", -1)
        Else
            BD_Local.Update_BD_Local(CrearMensaje(34188), Query, strTipoMov, Actualiza, CrearMensaje(35940) & Referencia, False, "", "", "", -1)
        End If
    End Sub

End Class
