' Sustitutos de las pantallas de otros módulos de la suite que abren estos programas (configuración
' regional, copias de seguridad, ticket, idiomas, avisos, incidencias, retiradas, facturas, precios,
' permisos de usuario, visor y facturación electrónica). Cada pantalla es un formulario vacío titulado
' con el nombre de su módulo, con los constructores e Instance que usan sus llamadores.
' También: asistente IA, cajón inteligente, cierre de año, código QR, etiquetas, observaciones de
' factura y protección de datos (botones de la pantalla de configuración).
Imports System.Data.OleDb
Imports Utilidades

Namespace Global.Utilidades

    ' Base común de las pantallas de módulo: un formulario titulado con el nombre del módulo.
    Public Class PantallaModulo
        Inherits Form

        Public Sub New(ByVal modulo As String)
            Text = modulo
            StartPosition = FormStartPosition.CenterScreen
        End Sub

        ' Devuelve la pantalla abierta o crea una nueva si no la hay o se cerró.
        Protected Shared Function Abierta(Of T As {Form})(ByRef actual As T, ByVal crear As Func(Of T)) As T
            If actual Is Nothing OrElse actual.IsDisposed Then actual = crear()
            Return actual
        End Function
    End Class

End Namespace

Namespace Global.ConfRegional
    Public Class frm_Principal
        Inherits PantallaModulo
        Private Shared _instancia As frm_Principal
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String)
            MyBase.New("ConfRegional")
        End Sub
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Principal
            Return Abierta(_instancia, Function() New frm_Principal(conexion, disco, proc, tamaño, idioma))
        End Function
    End Class
End Namespace

Namespace Global.CopiaSeguridad
    Public Class frm_copiaSeguridad
        Inherits PantallaModulo
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String)
            MyBase.New("CopiaSeguridad")
        End Sub
    End Class
End Namespace

Namespace Global.Ticket
    Public Class frmAltaImpresoras
        Inherits PantallaModulo
        Private Shared _instancia As frmAltaImpresoras
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frmAltaImpresoras
            Return Abierta(_instancia, Function() New frmAltaImpresoras())
        End Function
        Public Sub New()
            MyBase.New("Ticket")
        End Sub
    End Class
    Public Class frm_ConfCajetin
        Inherits PantallaModulo
        Private Shared _instancia As frm_ConfCajetin
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_ConfCajetin
            Return Abierta(_instancia, Function() New frm_ConfCajetin())
        End Function
        Public Sub New()
            MyBase.New("Ticket")
        End Sub
    End Class
    Public Class frmSelDisTicket
        Inherits PantallaModulo
        Private Shared _instancia As frmSelDisTicket
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frmSelDisTicket
            Return Abierta(_instancia, Function() New frmSelDisTicket())
        End Function
        Public Sub New()
            MyBase.New("Ticket")
        End Sub
    End Class
End Namespace

Namespace Global.CambioIdiomas
    Public Class frm_Idiomas
        Inherits PantallaModulo
        Private Shared _instancia As frm_Idiomas
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Idiomas
            Return Abierta(_instancia, Function() New frm_Idiomas())
        End Function
        Public Sub New()
            MyBase.New("CambioIdiomas")
        End Sub
    End Class
End Namespace

Namespace Global.Avisos
    Public Class frmModCaducado
        Inherits PantallaModulo
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String)
            MyBase.New("Avisos")
        End Sub
    End Class
End Namespace

Namespace Global.Incidencias
    Public Class frm_Incidencias
        Inherits PantallaModulo
        Private Shared _instancia As frm_Incidencias
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Incidencias
            Return Abierta(_instancia, Function() New frm_Incidencias())
        End Function
        Public Sub New()
            MyBase.New("Incidencias")
        End Sub
    End Class
End Namespace

Namespace Global.Retiradas
    Public Class frm_Retiradas
        Inherits PantallaModulo
        Private Shared _instancia As frm_Retiradas
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Retiradas
            Return Abierta(_instancia, Function() New frm_Retiradas())
        End Function
        Public Sub New()
            MyBase.New("Retiradas")
        End Sub
    End Class
End Namespace

Namespace Global.Facturas
    Public Class frm_Facturas
        Inherits PantallaModulo
        Private Shared _instancia As frm_Facturas
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Facturas
            Return Abierta(_instancia, Function() New frm_Facturas())
        End Function
        Public Sub New()
            MyBase.New("Facturas")
        End Sub
    End Class
    Public Class frm_RegistroFacturas
        Inherits PantallaModulo
        Private Shared _instancia As frm_RegistroFacturas
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_RegistroFacturas
            Return Abierta(_instancia, Function() New frm_RegistroFacturas())
        End Function
        Public Sub New()
            MyBase.New("Facturas")
        End Sub
    End Class
End Namespace

Namespace Global.Precios
    Public Class frm_Precios
        Inherits PantallaModulo
        Private Shared _instancia As frm_Precios
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Precios
            Return Abierta(_instancia, Function() New frm_Precios())
        End Function
        Public Sub New()
            MyBase.New("Precios")
        End Sub
    End Class
End Namespace

Namespace Global.PermisosUsuarios
    Public Class frmPrincipal
        Inherits PantallaModulo
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String)
            MyBase.New("PermisosUsuarios")
        End Sub
    End Class
End Namespace

Namespace Global.Visor
    Public Class frmPrincipal
        Inherits PantallaModulo
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String)
            MyBase.New("Visor")
        End Sub
    End Class
End Namespace

Namespace Global.FacturacionElectronicaPV
    Public Class ConexionNet
        Public ReadOnly Conexion As OleDbConnection
        Public Sub New(ByVal conexion As OleDbConnection)
            Me.Conexion = conexion
        End Sub
    End Class

    ' Responde desde las opciones que guarda la pantalla de configuración (VarGlobal).
    Public Class FuncionesComunes
        Public Shared Function TieneActivadoVeriFactu(ByVal conexion As ConexionNet) As Boolean
            Return OpcionActivada(conexion, "Opcion_VeriFactu")
        End Function
        Public Shared Function TieneActivadoTicketbai(ByVal conexion As ConexionNet) As Boolean
            Return OpcionActivada(conexion, "Opcion_TicketBai")
        End Function
        Private Shared Function OpcionActivada(ByVal conexion As ConexionNet, ByVal opcion As String) As Boolean
            Using comando As New Mono.Data.Sqlite.SqliteCommand("SELECT Valor_VarGlobal FROM VarGlobal WHERE Nom_VarGlobal = @opcion ORDER BY rowid DESC LIMIT 1", conexion.Conexion.Sqlite)
                comando.Parameters.AddWithValue("@opcion", opcion)
                Return String.Equals(Convert.ToString(comando.ExecuteScalar()), "1")
            End Using
        End Function
    End Class
End Namespace

Namespace Global.AsistenteIA
    Public Class frm_AsistenteIA
        Inherits PantallaModulo
        Private Shared _instancia As frm_AsistenteIA
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_AsistenteIA
            Return Abierta(_instancia, Function() New frm_AsistenteIA())
        End Function
        Public Sub New()
            MyBase.New("AsistenteIA")
        End Sub
    End Class
End Namespace

Namespace Global.CajonInteligente
    Public Class frm_CajonInteligente
        Inherits PantallaModulo
        Private Shared _instancia As frm_CajonInteligente
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_CajonInteligente
            Return Abierta(_instancia, Function() New frm_CajonInteligente())
        End Function
        Public Sub New()
            MyBase.New("CajonInteligente")
        End Sub
    End Class
End Namespace

Namespace Global.CierreAño
    Public Class frm_CierreAño
        Inherits PantallaModulo
        Private Shared _instancia As frm_CierreAño
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_CierreAño
            Return Abierta(_instancia, Function() New frm_CierreAño())
        End Function
        Public Sub New()
            MyBase.New("CierreAño")
        End Sub
    End Class
End Namespace

Namespace Global.CodigoQR
    Public Class frm_CodigoQR
        Inherits PantallaModulo
        Private Shared _instancia As frm_CodigoQR
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_CodigoQR
            Return Abierta(_instancia, Function() New frm_CodigoQR())
        End Function
        Public Sub New()
            MyBase.New("CodigoQR")
        End Sub
    End Class
End Namespace

Namespace Global.Etiquetas
    Public Class frm_Etiquetas
        Inherits PantallaModulo
        Private Shared _instancia As frm_Etiquetas
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_Etiquetas
            Return Abierta(_instancia, Function() New frm_Etiquetas())
        End Function
        Public Sub New()
            MyBase.New("Etiquetas")
        End Sub
    End Class
End Namespace

Namespace Global.Facturas
    Public Class frm_ObsFactura
        Inherits PantallaModulo
        Private Shared _instancia As frm_ObsFactura
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_ObsFactura
            Return Abierta(_instancia, Function() New frm_ObsFactura())
        End Function
        Public Sub New()
            MyBase.New("Facturas")
        End Sub
    End Class
End Namespace

Namespace Global.ProteccionDatos
    Public Class frm_ProteccionDatos
        Inherits PantallaModulo
        Private Shared _instancia As frm_ProteccionDatos
        Public Shared Function Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idioma As String) As frm_ProteccionDatos
            Return Abierta(_instancia, Function() New frm_ProteccionDatos())
        End Function
        Public Sub New()
            MyBase.New("ProteccionDatos")
        End Sub
    End Class
End Namespace
