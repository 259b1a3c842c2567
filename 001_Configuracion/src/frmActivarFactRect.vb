' A modal confirmation dialog that returns OK or Cancel to its caller through DialogResult. The
' constructor stores the connection and the drive and process strings, then builds the coloring
' helper. lanzarPrincipal creates the controls, colors them and resizes them, and translation runs
' last. The Load handler then repaints the background.
Imports System.Data.OleDb
Imports Utilidades

Public Class frmActivarFactRect

    'tabla colorear
    Dim Colores As Colorear
    'Conexión
    Dim conn As OleDbConnection
    Dim cnn_fich As OleDbConnection

    'Variable para enviar al 
    Dim tabla As Redimensionar

    'Variables para Inicializar los frames de opciones
    Dim objVariables As VariablesIniciales = New VariablesIniciales

    'Disco y proceso
    Dim mDisco As String
    Dim proc As String
    Dim DiscoProc As String

    'Idioma de traducción
    Dim Idioma As String

    'Dimensiones formulario
    Dim mTamX As Double
    Dim mTamY As Double

    'Nombre botones cabecera
    Dim BotonTooltip As String

    'Idioma del formulario
    Dim ObjIdiomas As Idiomas

    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String, ByVal posicion As Point, ByVal tamañofORM As Size)
        cnn_fich = conexion
        'Cargamos las variables según el idioma de la aplicación
        Me.mDisco = disco
        Me.proc = proc
        DiscoProc = Me.mDisco & Me.proc
        Idioma = idiomaTrad
        'Instanciamos objetos
        tabla = tamaño
        ' Colores has to exist before lanzarPrincipal runs, because that method calls
        ' Colores.ColorearFormulario. Its last argument joins the assembly name and the full form
        ' type name with a space.
        Colores = New Colorear(Me.cnn_fich, Me.mDisco, Me.proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & Space(1) & Me.GetType.ToString)
        Call lanzarPrincipal(tamañofORM, posicion)

        ' This runs after lanzarPrincipal so that the controls from InitializeComponent already
        ' exist when they are translated.
        CongeladoCadenasFormulario()

    End Sub
    Private Sub CongeladoCadenasFormulario()
        ' For "CA" the form keeps its designer strings and no Idiomas object is created.
        If Idioma <> "CA" Then
            ObjIdiomas = New Idiomas
            ObjIdiomas.TraducirFormulario(Me.cnn_fich, Me)
        End If
    End Sub
    Public Sub lanzarPrincipal(ByVal tamaño As Size, ByVal posicion As Point)
        Me.InitializeComponent()
        Colores.ColorearFormulario(Me)
        ' The current designer width and height are passed along with the caller's requested size.
        tabla.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                         PINTAR FORMULARIO                                         '''

    Private Sub frmActivarFactRect_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'DENTRO DEL LOAD
        Me.BackColor = Me.Colores.ObtenerColor_Barras
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptar.Click
        ' The caller reads this value as the result of ShowDialog. Close then dismisses the form.
        Me.DialogResult = vbOK
        Me.Close()
    End Sub

    Private Sub cmd_Salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Salir.Click

        ' Cancel tells the caller that the user declined.
        Me.DialogResult = vbCancel
        Me.Close()

    End Sub
End Class
