Imports System.IO
Imports Mono.Data.Sqlite
Imports Stock

''' <summary>
''' Crea en una carpeta temporal la base de datos del programa a partir de su schema.sql y deja las
''' variables globales como lo hace Inicio.
''' </summary>
Public MustInherit Class BaseDatosPrueba
    Protected Carpeta As String

    <SetUp>
    Public Sub CrearBaseDatos()
        Carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Carpeta)
        AppDomain.CurrentDomain.SetData("DataDirectory", Carpeta)
        Using sqlite As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Stock.db"))
            sqlite.Open()
            Using comando As New SqliteCommand(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")), sqlite)
                comando.ExecuteNonQuery()
            End Using
        End Using
        Inicio.IniciarGlobales("0", "1")
    End Sub

    <TearDown>
    Public Sub BorrarBaseDatos()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Main.conexionGlobal.Close()
    End Sub

    Protected Sub Ejecutar(ByVal sql As String)
        Main.BD_Local.GrabacionBD(sql)
    End Sub

    Protected Function Valor(ByVal sql As String) As Object
        Dim lector As DataTableReader = Main.BD_Local.ConsultaBD_DataTableReader(sql)
        Valor = If(lector.Read(), lector(0), Nothing)
        lector.Close()
    End Function

    ''' <summary>
    ''' Responde la primera ventana modal (aviso o mensaje) que se abra pulsando el botón de texto dado
    ''' (o cerrándola si no lo tiene) y devuelve su título y los textos de sus controles visibles.
    ''' </summary>
    Protected Function ResponderVentana(ByVal boton As String) As Func(Of String)
        Dim texto As String = Nothing
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal Then
                                           reloj.Stop()
                                           texto = f.Text & " " & String.Join(" ", Todos(f).Where(Function(c) c.Visible).Select(Function(c) c.Text))
                                           Dim b As Button = Todos(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text = boton)
                                           If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Return Function() texto
    End Function

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function
End Class
