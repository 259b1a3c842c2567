Imports System.Data.OleDb
Imports Utilidades

Public Class frmEspera
    'Definicion de dos objetos de las clases Colorear y Redimensionar, ya utilizadas sobre los dos Formularios principales
    Dim col As Colorear
    Dim tam As Redimensionar
    'Utilizado para guardar el idioma usado para los cambios de idioma
    Dim Lang As String
    Dim _FIN As Boolean

    'Nueva instancia del formulario permitiendo pasarle el tamño y posición y objetos clase del resto en su ejecución
    Public Sub New(ByVal con As OleDbConnection, ByVal posicion As Point, ByVal tamaño As Size, ByVal _col As Colorear, ByVal _tam As Redimensionar, ByVal _idioma As String)
        col = _col
        tam = _tam
        Lang = _idioma
        _FIN = True
        ' InitializeComponent runs inside this call, so it must come before translating, which
        ' works on the created controls.
        lanzarPrincipal(tamaño, posicion)
        TraducirFinal(con)
    End Sub

    Public Sub New(ByVal con As OleDbConnection, ByVal posicion As Point, ByVal tamaño As Size, ByVal _col As Colorear, ByVal _tam As Redimensionar, ByVal _idioma As String, ByVal _fin As Boolean)
        col = _col
        tam = _tam
        Lang = _idioma
        _FIN = _fin
        lanzarPrincipal(tamaño, posicion)
        TraducirFinal(con)
    End Sub

    Private Sub TraducirFinal(ByVal con As Object)
        If (Lang <> "Español") Then
            Dim i As New Idiomas
            i.TraducirFormulario(con, Me)
        End If
    End Sub

    Sub lanzarPrincipal(ByVal tamaño As Size, ByVal posicion As Point)
        InitializeComponent()

        col.ColorearFormulario(Me)
        tam.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)
        Me.Top = posicion.Y
        Me.Left = posicion.X
        ' Set after ColorearFormulario so that call does not overwrite the panel color.
        Me.Panel1.BackColor = col.ObtenerColor_Barras
    End Sub

    'Una vez cargada la ventana, iniciará su contador
    Private Sub tmrEspera_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEspera.Tick
        ' Ticks every 10 ms and adds one per tick, so the bar is full after 100 ticks; 100 is the
        ' bar's default Maximum, which the designer leaves unset.
        If progreso.Value = 100 Then
            If _FIN Then
                tmrEspera.Enabled = False
                Me.Close()
            Else
                ' With _FIN False the bar starts over and keeps going until cerrarVentana stops
                ' the timer.
                progreso.Value = 0
            End If
        Else
            progreso.Value = progreso.Value + 1
        End If

    End Sub

    Friend Sub cerrarVentana()
        tmrEspera.Enabled = False
        Me.Close()
    End Sub
End Class
