''' <summary>
''' Contesta por la persona los cuadros modales (mensajes y diálogos) que abre la pantalla durante una
''' prueba: cada 50 ms busca los formularios modales abiertos, anota su tipo y pulsa en cada uno el
''' botón del nombre indicado, o lo cierra si no tiene ese botón (un MsgBox, por ejemplo).
''' </summary>
Public Class Contestador
    Implements IDisposable

    Private WithEvents Reloj As New Timer With {.Interval = 50}
    Private ReadOnly _boton As String
    Public ReadOnly Contestados As New List(Of String)

    Public Sub New(Optional ByVal boton As String = "")
        _boton = boton
        Reloj.Start()
    End Sub

    Private Sub Contestar(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible Then
                Contestados.Add(f.GetType().Name)
                Dim botones() As Control = If(_boton = "", New Control() {}, f.Controls.Find(_boton, True))
                If botones.Length > 0 Then
                    CType(botones(0), Button).PerformClick()
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
    End Sub
End Class

Public Module Eventos
    ''' <summary>
    ''' Lanza el evento de un control como lo haría la persona (OnClick, OnMouseMove...), también en
    ''' controles que la pantalla tiene ocultos.
    ''' </summary>
    Public Sub Lanzar(ByVal control As Control, ByVal metodo As String, Optional ByVal args As EventArgs = Nothing)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {If(args, EventArgs.Empty)})
    End Sub
End Module
