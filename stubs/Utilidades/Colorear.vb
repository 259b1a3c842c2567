' Sustituto de Utilidades.Colorear, los esquemas de color de la suite. Guarda un índice de esquema
' (compartido por todos los formularios del programa) y pinta los formularios con sus colores.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class Colorear

        ' Cada esquema: fondo, barras, marco de botón, foco, cuadro de texto, letra.
        Private Shared ReadOnly Esquemas As Color()() = {
            New Color() {Color.WhiteSmoke, Color.SteelBlue, Color.LightSteelBlue, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Honeydew, Color.SeaGreen, Color.DarkSeaGreen, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Lavender, Color.SlateBlue, Color.MediumPurple, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.MistyRose, Color.IndianRed, Color.LightCoral, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.OldLace, Color.Peru, Color.BurlyWood, Color.LightCyan, Color.White, Color.Black},
            New Color() {Color.AliceBlue, Color.RoyalBlue, Color.CornflowerBlue, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Ivory, Color.Olive, Color.DarkKhaki, Color.LightCyan, Color.White, Color.Black},
            New Color() {Color.Azure, Color.Teal, Color.MediumAquamarine, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.LavenderBlush, Color.PaleVioletRed, Color.Pink, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Gainsboro, Color.DimGray, Color.Silver, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Beige, Color.DarkGoldenrod, Color.Goldenrod, Color.LightCyan, Color.White, Color.Black},
            New Color() {Color.MintCream, Color.DarkCyan, Color.PaleTurquoise, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.Linen, Color.Chocolate, Color.SandyBrown, Color.LightCyan, Color.White, Color.Black},
            New Color() {Color.GhostWhite, Color.MidnightBlue, Color.LightSlateGray, Color.LightYellow, Color.White, Color.Black},
            New Color() {Color.FloralWhite, Color.DarkOrange, Color.NavajoWhite, Color.LightCyan, Color.White, Color.Black},
            New Color() {Color.DimGray, Color.Black, Color.Gray, Color.Khaki, Color.Gainsboro, Color.White}}

        Private Shared _indice As Integer = 0

        Public Sub New(ByVal conexion As OleDbConnection, ByVal ruta As String, ByVal nombre As String, ByVal clave As String)
        End Sub

        Private Function ColorDe(ByVal n As Integer) As Color
            Return Esquemas(_indice)(n)
        End Function

        ' Pasa al esquema siguiente (tras el último vuelve al primero).
        Public Sub AumentarIndicecol()
            _indice = (_indice + 1) Mod Esquemas.Length
        End Sub

        ' Esquema en uso (0 a 15): elegirlo hace que los formularios que se coloreen después lo tomen.
        Public Property Indicecol As Integer
            Get
                Return _indice
            End Get
            Set(ByVal value As Integer)
                _indice = value Mod Esquemas.Length
            End Set
        End Property

        Public Sub ColorearFormulario(ByVal formulario As Form)
            formulario.BackColor = ColorDe(0)
            ColorearControles(formulario.Controls)
        End Sub

        Private Sub ColorearControles(ByVal controles As Control.ControlCollection)
            For Each c As Control In controles
                If TypeOf c Is Panel OrElse TypeOf c Is GroupBox Then
                    c.BackColor = ColorDe(0)
                ElseIf TypeOf c Is Button Then
                    c.BackColor = ColorDe(2)
                ElseIf TypeOf c Is TextBox Then
                    c.BackColor = ColorDe(4)
                End If
                If Not TypeOf c Is TextBox Then c.ForeColor = ColorDe(5)
                ColorearControles(c.Controls)
            Next
        End Sub

        Public Function ObtenerColor_Barras() As Color
            Return ColorDe(1)
        End Function

        ' Color de barras del esquema indicado (0 a 15), para las muestras de la pantalla de configuración.
        Public Function ObtenerColor_Barras(ByVal indice As Integer) As Color
            Return Esquemas(indice)(1)
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return ColorDe(2)
        End Function

        ' Color de los botones hijos (los de los paneles táctiles).
        Public Function ObtenercolorHijo() As Color
            Return ColorDe(2)
        End Function

        ' Colores de zoom del esquema: 1 fondo, 2 foco, 3 marco de botón, 4 letra.
        Public Function ObtenercolorZoom1() As Color
            Return ColorDe(0)
        End Function

        Public Function ObtenercolorZoom2() As Color
            Return ColorDe(3)
        End Function

        Public Function ObtenercolorZoom3() As Color
            Return ColorDe(2)
        End Function

        Public Function ObtenercolorZoom4() As Color
            Return ColorDe(5)
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return ColorDe(3)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return ColorDe(4)
        End Function

        Public Function Obtenercolorletra() As Color
            Return ColorDe(5)
        End Function
    End Class

End Namespace
