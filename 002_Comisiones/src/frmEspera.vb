' Shows a wait form that is colored, resized and placed at a given point, and translated when the
' language is not "es". It then fills a progress bar one step per timer tick and closes itself at
' 100.
Imports System.Data.OleDb
Imports Utilidades

Public Class frmEspera
    Dim _color As Utilidades.Colorear
    Dim _tam As Redimensionar
    Dim _idioma As String

    Public Sub New(ByVal con As OleDbConnection, ByVal posicion As Point, ByVal tamaño As Size, ByVal _col As Utilidades.Colorear, ByVal _tam As Redimensionar, ByVal _idioma As String)
        Me._color = _col
        Me._tam = _tam
        Me._idioma = _idioma
        lanzarPrincipal(tamaño, posicion)
        traducir(con)
    End Sub

    Private Sub traducir(ByVal con As Object)
        If Me._idioma <> "es" Then
            Dim _idi As New Utilidades.Idiomas
            _idi.TraducirFormulario(con, Me)
        End If
    End Sub

    Public Sub lanzarPrincipal(ByVal tamaño As Size, ByVal posicion As Point)
        InitializeComponent()
        _color = New Utilidades.Colorear(App.AppState.MainConnection, App.AppState.Disk, App.AppState.Processor, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType.ToString())
        _color.ColorearFormulario(Me)
        _tam.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)
        Me.Top = posicion.Y
        Me.Left = posicion.X
    End Sub

    Private Sub tmrEspera_Tick(sender As System.Object, e As System.EventArgs) Handles _tmrEspera.Tick

        ' The bar rises by one per tick from its current value, so the form closes once it reaches
        ' 100. The timer is disabled first so no further tick runs on the closing form.
        If _progreso.Value = 100 Then
            _tmrEspera.Enabled = False
            Me.Close()
        Else
            _progreso.Value += 1
        End If
    End Sub
End Class
