Imports System.IO
Imports Mono.Data.Sqlite
Imports Utilidades

''' <summary>
''' Crea en una carpeta temporal la base de datos del programa a partir de su schema.sql y abre el menú
''' como lo hace Inicio; las pantallas de detrás se crean como las crea el menú.
''' </summary>
Public MustInherit Class BaseDatosPrueba
    Protected Carpeta As String
    Protected Cn As ConexionBD
    Protected Menu As frm_PrincipalTPV

    <SetUp>
    Public Sub CrearBaseDatos()
        Carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Carpeta)
        AppDomain.CurrentDomain.SetData("DataDirectory", Carpeta)
        Using sqlite As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Comisiones.db"))
            sqlite.Open()
            Using comando As New SqliteCommand(File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")), sqlite)
                comando.ExecuteNonQuery()
            End Using
        End Using
        Cn = ConexionBD.AbrirConexion()
    End Sub

    <TearDown>
    Public Sub BorrarBaseDatos()
        ' El menú no se muestra: su botón de salir lo cierra y libera su instancia.
        If Menu IsNot Nothing Then Pulsar(Menu.ExitButton)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
            f.Dispose()
        Next
        Cn._conexion.Close()
    End Sub

    Protected Sub Ejecutar(ByVal sql As String)
        Cn.GrabacionBD(sql)
    End Sub

    Protected Function Valor(ByVal sql As String) As Object
        Dim lector As DataTableReader = Cn.ConsultaBD_DataTableReader(sql)
        Valor = If(lector.Read(), lector(0), Nothing)
        lector.Close()
    End Function

    ''' <summary>El menú, sin mostrarlo: al mostrarse comprueba la licencia y se cierra.</summary>
    Protected Function CrearMenu() As frm_PrincipalTPV
        Menu = frm_PrincipalTPV.Instance(Cn._conexion, "0", "1", New Redimensionar(Cn._conexion, "0", "1"), "Espanol")
        Return Menu
    End Function

    ''' <summary>
    ''' Pulsa un control de una pantalla que no se muestra (PerformClick solo actúa sobre controles
    ''' visibles): lanza su Click, que llega a los manejadores del programa.
    ''' </summary>
    Protected Sub Pulsar(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Procesa los mensajes hasta que se cumple la condición (como mucho 5 s).</summary>
    Protected Sub Esperar(ByVal condicion As Func(Of Boolean))
        Dim limite As Date = Date.Now.AddSeconds(5)
        Do Until condicion() OrElse Date.Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Contesta el primer formulario de tipo T que se abra (un diálogo modal que la prueba no puede
    ''' cerrar por sí misma) con la acción dada.
    ''' </summary>
    Protected Sub ContestarDialogo(Of T As Form)(ByVal accion As Action(Of T))
        Dim manejador As EventHandler = Nothing
        manejador = Sub()
                        Dim dialogo As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                        If dialogo IsNot Nothing AndAlso dialogo.Visible Then
                            RemoveHandler Application.Idle, manejador
                            accion(dialogo)
                        End If
                    End Sub
        AddHandler Application.Idle, manejador
    End Sub
End Class
