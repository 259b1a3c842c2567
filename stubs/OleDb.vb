' Sustituto de System.Data.OleDb: Mono no implementa OleDb y el motor de Access (ACE) es una DLL de
' Windows. Estas clases conservan el nombre y los miembros que llaman los programas y pasan el trabajo a
' Mono.Data.Sqlite; "Data Source" de la cadena de conexión es el fichero SQLite (|DataDirectory| es la
' carpeta del programa).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits ComponentModel.Component

        Private _cadena As String = ""
        Private _sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cadena As String)
            ConnectionString = cadena
        End Sub

        Public Property ConnectionString As String
            Get
                Return _cadena
            End Get
            Set(ByVal value As String)
                _cadena = value
                _sqlite = New SqliteConnection("Data Source=" & RutaFichero() & ";Version=3")
            End Set
        End Property

        ' Fichero de la base de datos: el valor de "Data Source" con |DataDirectory| resuelto.
        Public ReadOnly Property DataSource As String
            Get
                Return RutaFichero()
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(RutaFichero())
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return _sqlite.State
            End Get
        End Property

        Public ReadOnly Property Sqlite As SqliteConnection
            Get
                If _sqlite.State <> ConnectionState.Open Then _sqlite.Open()
                Return _sqlite
            End Get
        End Property

        Public Sub Open()
            _sqlite.Open()
        End Sub

        Public Sub Close()
            _sqlite.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _sqlite IsNot Nothing Then _sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Function RutaFichero() As String
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = _cadena
            Dim ruta As String = ""
            If builder.ContainsKey("Data Source") Then ruta = CStr(builder("Data Source"))
            Dim carpeta As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
            If String.IsNullOrEmpty(carpeta) Then carpeta = AppDomain.CurrentDomain.BaseDirectory
            ruta = ruta.Replace("|DataDirectory|", carpeta).Replace("\", IO.Path.DirectorySeparatorChar)
            Return IO.Path.GetFullPath(ruta)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits ComponentModel.Component

        Private ReadOnly _adaptador As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            _adaptador = New SqliteDataAdapter(sql, conexion.Sqlite)
            SelectCommand = New OleDbCommand(_adaptador.SelectCommand)
        End Sub

        ' La consulta del adaptador, para darle sus parámetros (?) antes de llenar.
        Public ReadOnly Property SelectCommand As OleDbCommand

        ' Como ConexionBD: una consulta que falla se escribe en la salida de error y no llena nada.
        Public Function Fill(ByVal ds As DataSet, ByVal tabla As String) As Integer
            Try
                Return _adaptador.Fill(ds, tabla)
            Catch ex As Exception
                Console.Error.WriteLine("OleDbDataAdapter: " & ex.Message & " -> " & _adaptador.SelectCommand.CommandText)
                Return 0
            End Try
        End Function

        Public Function Fill(ByVal tabla As DataTable) As Integer
            Try
                Return _adaptador.Fill(tabla)
            Catch ex As Exception
                Console.Error.WriteLine("OleDbDataAdapter: " & ex.Message & " -> " & _adaptador.SelectCommand.CommandText)
                Return 0
            End Try
        End Function
    End Class

End Namespace
