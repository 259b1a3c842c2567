' Sustituto de Utilidades.Redimensionar, que adapta los formularios de la suite a su tamaño: escala
' la posición, el tamaño y la letra de cada control del tamaño anterior al nuevo, baja la resolución
' de un formulario y abre los ficheros de ayuda.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class Redimensionar

        ' Parte de la pantalla que ocupa un formulario al reducir la resolución.
        Private Const FactorReduccion As Double = 0.8

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ' Tamaño de referencia de los formularios: el último al que se escaló uno (0 si ninguno, y
        ' entonces CambiarTamaño no escala).
        Private _ancho, _alto As Double

        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = _ancho
            alto = _alto
        End Sub

        ' Lleva el formulario de (anchoAnterior, altoAnterior) a (anchoNuevo, altoNuevo) y escala sus controles.
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoAnterior As Double, ByVal altoAnterior As Double,
                                  ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal escalarLetra As Boolean)
            If anchoAnterior <= 0 OrElse altoAnterior <= 0 OrElse anchoNuevo <= 0 OrElse altoNuevo <= 0 Then Exit Sub
            If anchoNuevo = anchoAnterior AndAlso altoNuevo = altoAnterior Then Exit Sub
            Dim fx As Double = anchoNuevo / anchoAnterior, fy As Double = altoNuevo / altoAnterior
            formulario.SuspendLayout()
            formulario.Size = New Size(CInt(anchoNuevo), CInt(altoNuevo))
            EscalarControles(formulario.Controls, fx, fy, escalarLetra)
            formulario.ResumeLayout()
            _ancho = anchoNuevo
            _alto = altoNuevo
        End Sub

        Private Sub EscalarControles(ByVal controles As Control.ControlCollection, ByVal fx As Double, ByVal fy As Double, ByVal escalarLetra As Boolean)
            For Each c As Control In controles
                If c.Dock = DockStyle.None Then
                    c.SetBounds(CInt(c.Left * fx), CInt(c.Top * fy), CInt(c.Width * fx), CInt(c.Height * fy))
                End If
                ' Los hijos antes que su padre: así el que hereda la letra la escala una sola vez.
                EscalarControles(c.Controls, fx, fy, escalarLetra)
                If escalarLetra Then c.Font = New Font(c.Font.FontFamily, CSng(Math.Max(6, c.Font.Size * Math.Min(fx, fy))), c.Font.Style)
            Next
        End Sub

        ' Reduce el formulario y sus controles y lo centra en la pantalla.
        Public Sub ReducirResolucion(ByVal formulario As Form)
            formulario.WindowState = FormWindowState.Normal
            CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * FactorReduccion, formulario.Height * FactorReduccion, True)
            Dim pantalla As Rectangle = Screen.FromControl(formulario).WorkingArea
            formulario.Location = New Point(pantalla.Left + (pantalla.Width - formulario.Width) \ 2, pantalla.Top + (pantalla.Height - formulario.Height) \ 2)
        End Sub

        ' Abre el fichero de ayuda si existe.
        Public Sub AbrirAyuda(ByVal fichero As String, ByVal ruta As String)
            Dim completo As String = IO.Path.Combine(ruta, fichero)
            If Not IO.File.Exists(completo) Then Exit Sub
            ' Sin visor el fichero no se abre: se anota y la pantalla sigue como estaba.
            Try
                Process.Start(completo)
            Catch ex As Exception
                Console.Error.WriteLine("Redimensionar: " & ex.Message & " -> " & completo)
            End Try
        End Sub
    End Class

End Namespace
