Imports Utilidades

''' <summary>
''' Arranque del programa: hace lo que hacía el programa de la suite que abría las pantallas de stock.
''' Abre la base de datos del App.config, deja las variables globales que leen las pantallas y abre,
''' según los argumentos, la entrada de movimientos de un tipo (como la pantalla padre frmStock: tipo
''' de movimiento y acción) o el histórico de movimientos (consumo interno o no, y su título).
''' Argumentos: disco proc [stock tipo acción | movimientos consumoInterno título]; por defecto 0 1 stock 1.
''' </summary>
Module Inicio
    Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Dim disco As String = If(args.Length > 0, args(0), "0")
        Dim proc As String = If(args.Length > 1, args(1), "1")
        Dim pantalla As String = If(args.Length > 2, args(2), "stock")
        Dim valor As String = If(args.Length > 3, args(3), "1")      'tipo de movimiento o consumo interno
        Dim texto As String = If(args.Length > 4, args(4), "")       'acción o título
        IniciarGlobales(disco, proc)
        If pantalla = "movimientos" Then
            Application.Run(frmMovimientos.Instance(CBool(valor), texto))
        Else
            Application.Run(PantallaStock(CInt(valor), texto))
        End If
    End Sub

    Public Sub IniciarGlobales(ByVal disco As String, ByVal proc As String)
        BD_Local = Utilidades.ConexionBD.AbrirConexion()
        conexionGlobal = BD_Local._conexion
        rutaBase = disco
        nombreBase = proc
        idioma = "Español"
        objRedimensionar = New Redimensionar(conexionGlobal, disco, proc)
        objColorear = New Utilidades.Colorear(conexionGlobal, disco, proc, "Stock")
        objIdiomas = New Idiomas
    End Sub

    ''' <summary>
    ''' Pantalla de entrada de movimientos del tipo dado, con la acción de stock elegida.
    ''' </summary>
    Public Function PantallaStock(ByVal tipo As Integer, ByVal accion As String) As frmStockBase
        elegirOpcion.accionStock = accion
        Dim frm As New frmStockBase
        frm.tecla_pulsada = tipo
        frm.codigoTipoMovimiento = tipo
        Return frm
    End Function
End Module
