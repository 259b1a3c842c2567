Imports System.Data.OleDb
Imports Utilidades

''' <summary>
''' Variables globales que el programa de la suite deja a los formularios de stock: la conexión, la ruta
''' (disco y procesador), el idioma y los objetos de color y tamaño con los nombres con los que los leen
''' las pantallas (objColorear/col/Colorear y objRedimensionar/tam/Reducir son el mismo objeto).
''' </summary>
Module Main
    Public conexionGlobal As OleDbConnection
    Public BD_Local As ConexionBD
    Public rutaBase As String = ""
    Public nombreBase As String = ""
    Public rutaCompleta As String = ""
    Public idioma As String = ""
    Public objColorear As Utilidades.Colorear
    Public objRedimensionar As Redimensionar
    Public objIdiomas As Idiomas
    Public colorLetra As Color
    Public colorBorde As Color
    Public c_letra_actual As Color
    Public ColorFoco As Color
    Public gLocucion As Integer

    'Datos del movimiento de stock en curso
    Public Hay_ConexionInternet As Boolean
    Public strTipoMov As String = ""
    Public intTipoMov As Integer
    Public Referencia As Long
    Public sGrupoU As String = ""
    Public strAlmacen As String = ""
    Public Proveedor As Long
    Public Imprimir_AlbaranVentaCSV As Boolean
    Public Miga_Grupo As String = ""
    Public EsMigaGrupo As Boolean

    Public ReadOnly Property col As Utilidades.Colorear
        Get
            Return objColorear
        End Get
    End Property

    Public ReadOnly Property Colorear As Utilidades.Colorear
        Get
            Return objColorear
        End Get
    End Property

    Public ReadOnly Property tam As Redimensionar
        Get
            Return objRedimensionar
        End Get
    End Property

    Public ReadOnly Property Reducir As Redimensionar
        Get
            Return objRedimensionar
        End Get
    End Property
End Module

''' <summary>
''' Datos del puesto: plataforma (modelo del equipo), colores del TPV y ayudas.
''' </summary>
Module Global_Renamed
    Public Plataforma As String = ""
    Public gAyudas As New Ayudas

    Public ReadOnly Property gColoresTpv As Utilidades.Colorear
        Get
            Return objColorear
        End Get
    End Property

    ''' <summary>
    ''' Los botones del panel toman el color de fondo del panel.
    ''' </summary>
    Public Sub CambiarColorFondoBotones(ByVal panel As Panel)
        For Each c As Control In panel.Controls
            If TypeOf c Is Button Then c.BackColor = panel.BackColor
        Next
    End Sub

    Public Class Ayudas
        ''' <summary>
        ''' Abre el manual como las demás ayudas de la suite (Redimensionar.AbrirAyuda); la descripción
        ''' es el texto de la locución, que aquí no suena.
        ''' </summary>
        Public Sub AbrirAyuda(ByVal descripcion As String, ByVal fichero As String)
            objRedimensionar.AbrirAyuda(fichero, "")
        End Sub
    End Class
End Module

''' <summary>
''' Estado de la aplicación que se muestra en la barra de estado.
''' </summary>
Module EntornoApp
    Public TextoEstado As String = ""
End Module
