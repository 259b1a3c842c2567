' A notice dialog built from an existing OleDb connection, disk and process strings, a shared
' resizer, a language code and a target size. The constructor stores these, creates the colourer,
' then calls lanzarPrincipal to create, colour and resize the controls before Traducir runs. At
' runtime it only closes on the exit button and sets its back colour on load.
Option Strict Off

Public Class frmAvisoQuitarTB
    Private objColorear As Utilidades.Colorear
    Private cnn As OleDb.OleDbConnection
    Private cnnAux As OleDb.OleDbConnection
    Private objRedimensionar As Utilidades.Redimensionar
    Private variablesIni As New Utilidades.VariablesIniciales
    Private strDisco As String
    Private strProc As String

    Private valorAux1 As Double
    Private valorAux2 As Double
    Private strIdioma As String
    'Variable porque puedo estar en varios disco o empresa 1,2 ó 3
    Private montajeConexion As String 'ccoMontaje + NumConexion

    'Variables de idiomas
    Private strTextoIdioma As String
    Private objIdiomas As Utilidades.Idiomas

    Public Sub New(conexion As OleDb.OleDbConnection, disco As String, proc As String, tamaño As Utilidades.Redimensionar, idiomaTrad As String, ByVal posicion As Point, ByVal tamañofORM As Size)

        cnn = conexion
        strDisco = disco
        strProc = proc
        ' Plain concatenation with no separator between disk and process.
        montajeConexion = strDisco & strProc
        strIdioma = idiomaTrad
        objRedimensionar = tamaño
        ' Must be created before lanzarPrincipal, which uses it; its key is the assembly name, a
        ' dot, and the full type name.
        objColorear = New Utilidades.Colorear(cnn, strDisco, strProc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType().ToString)

        ' Translation follows so it acts on a form whose controls already exist.
        lanzarPrincipal(tamañofORM, posicion)
        Traducir()
        '###################NO TOCAR######################################
    End Sub

    Private Sub Traducir()
        'Si el idioma no es español llamaría a la función de traducir
        If strIdioma <> "ES" Then
            objIdiomas = New Utilidades.Idiomas
            objIdiomas.TraducirFormulario(cnn, Me)
        End If
    End Sub

    'FUNCIONES RESERVADAS PARA LLAMADAS PUBLICAS
    Public Sub lanzarPrincipal(ByVal tamaño As Size, ByVal posicion As Point)
        InitializeComponent()
        'Colores formulario
        objColorear.ColorearFormulario(Me)
        ' Scales from the designer's current width and height to the requested size.
        objRedimensionar.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)

    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub frmAvisoQuitarTB_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load fires after the constructor, so this colour replaces any back colour set while
        ' colouring the form.
        Me.BackColor = objColorear.ObtenerColor_Barras
    End Sub

End Class
