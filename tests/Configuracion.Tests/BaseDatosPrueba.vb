Imports System.IO
Imports Mono.Data.Sqlite
Imports Utilidades

''' <summary>
''' Crea en una carpeta temporal la base de datos del programa a partir de su schema.sql y abre la
''' pantalla de configuración como lo hace Inicio.
''' </summary>
Public MustInherit Class BaseDatosPrueba
    ''' <summary>
    ''' A temporary folder per test. ImportacionTests also creates its source database here.
    ''' </summary>
    Protected Carpeta As String
    Protected Cn As ConexionBD

    <SetUp>
    Public Sub CrearBaseDatos()
        ' A random folder name gives every test a new, empty database.
        Carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Carpeta)
        ' The database file is created in the folder set as DataDirectory, before AbrirConexion is
        ' called.
        AppDomain.CurrentDomain.SetData("DataDirectory", Carpeta)
        Using sqlite As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Configuracion.db"))
            sqlite.Open()
            ' The whole of schema.sql, read from the test directory, runs as one batch that
            ' creates the tables.
            Using comando As New SqliteCommand(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")), sqlite)
                comando.ExecuteNonQuery()
            End Using
        End Using
        Cn = ConexionBD.AbrirConexion()
    End Sub

    <TearDown>
    Public Sub BorrarBaseDatos()
        ' The connection is closed first. Then every open form, including those left by the test,
        ' is disposed. ToList takes a snapshot, because disposing a form takes it out of
        ' OpenForms.
        Cn._conexion.Close()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    Protected Sub Ejecutar(ByVal sql As String)
        Cn.GrabacionBD(sql)
    End Sub

    Protected Function Valor(ByVal sql As String) As Object
        Dim lector As DataTableReader = Cn.ConsultaBD_DataTableReader(sql)
        ' Returns the first column of the first row, or Nothing when there are no rows. The reader
        ' is closed in either case.
        Valor = If(lector.Read(), lector(0), Nothing)
        lector.Close()
    End Function

    Protected Function AbrirPantalla() As frm_Principal
        ' The screen is built the way Inicio builds it, with the same connection and arguments as
        ' its Redimensionar, and shown so that its loading runs.
        Dim frm As New frm_Principal(Cn._conexion, "0", "1", New Redimensionar(Cn._conexion, "0", "1"), "Espanol")
        frm.Show()
        Return frm
    End Function
End Class
