Imports System.Drawing
Imports System.IO
Imports Mono.Data.Sqlite
Imports Utilidades

<TestFixture>
Public Class ImportacionTests
    Inherits BaseDatosPrueba

    ' Base de datos de la que se migra, con la forma de la del programa, y su ruta en migracion.
    Private Sub CrearOrigen()
        ' The source database lives in the test folder, gets the program's own schema, and holds
        ' one client and one product.
        Dim ruta As String = Path.Combine(Carpeta, "origen.db")
        Using sqlite As New SqliteConnection("Data Source=" & ruta)
            sqlite.Open()
            ' The schema and the two inserts are joined into a single batch, so the rows are added
            ' right after the tables are created.
            Using comando As New SqliteCommand(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")) &
                    "INSERT INTO Clientes (Nombre, Apellidos, Email, Poblacion) VALUES ('Ana', 'Pérez', 'ana@correo.es', 'Gijón');" &
                    "INSERT INTO Productos (Codigo, Descripcion, CBarras, Stock) VALUES ('P1', 'Tornillo', '8400001', 12);", sqlite)
                comando.ExecuteNonQuery()
            End Using
        End Using
        ' The source path is registered in migracion under 'TPV', written directly into the SQL
        ' text.
        Ejecutar("INSERT INTO migracion (Configurado, Ruta) VALUES ('TPV', '" & ruta & "')")
    End Sub

    Private Function AbrirImportacion() As frmImportacion
        ' The screen gets a fixed origin and a fixed 1010x720 size.
        Dim frm As New frmImportacion(Cn._conexion, "0", "1", New Redimensionar(Cn._conexion, "0", "1"), "Espanol", Point.Empty, New Size(1010, 720))
        frm.Show()
        Return frm
    End Function

    <Test>
    Public Sub ImportaSoloLosCamposMarcados()
        CrearOrigen()
        Dim frm = AbrirImportacion()
        ' Each field button unmarks its field, and the red picture replaces the green one.
        ' Unmarked fields should stay NULL after the import, while the other fields are copied.
        frm.cmd_Cliente_Email.PerformClick()
        frm.cmdProd_Stock.PerformClick()
        Assert.IsTrue(frm.picNo_Email.Visible)
        Assert.IsFalse(frm.picOK_Email.Visible)
        frm.cmdImportar.PerformClick()
        Assert.AreEqual("Ana", Valor("SELECT Nombre FROM Clientes"))
        Assert.AreEqual("Gijón", Valor("SELECT Poblacion FROM Clientes"))
        ' DBNull rather than Nothing: the row was imported, but this column was left empty.
        Assert.IsInstanceOf(Of DBNull)(Valor("SELECT Email FROM Clientes"))
        Assert.AreEqual("8400001", Valor("SELECT CBarras FROM Productos WHERE Codigo='P1'"))
        Assert.IsInstanceOf(Of DBNull)(Valor("SELECT Stock FROM Productos"))
        Assert.IsTrue(frm.lblImportacionFinalizada.Visible)
    End Sub

    <Test>
    Public Sub SinLaBaseDeDatosDeOrigenNoImportaNada()
        ' The registered path points to a file that does not exist.
        Ejecutar("INSERT INTO migracion (Configurado, Ruta) VALUES ('TPV', '" & Path.Combine(Carpeta, "no_existe.db") & "')")
        Dim frm = AbrirImportacion()
        ' With no button name given, Contestador closes any modal message. The test only needs at
        ' least one message to have appeared.
        Using contestador As New Contestador()
            frm.cmdImportar.PerformClick()
            Assert.IsNotEmpty(contestador.Contestados)
        End Using
        ' SQLite returns COUNT as a Long, hence 0L.
        Assert.AreEqual(0L, Valor("SELECT COUNT(*) FROM Clientes"))
        Assert.IsFalse(frm.lblImportacionFinalizada.Visible)
    End Sub
End Class
