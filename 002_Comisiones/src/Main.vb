Imports App

''' <summary>
''' Nombres con los que la pantalla de gráficos (frmGrafico, compartida con Stock) lee el tamaño, los
''' colores y el color de letra actual: aquí son los de AppState.
''' </summary>
Module Main
    Public c_letra_actual As Color

    Public ReadOnly Property tam As Utilidades.Redimensionar
        Get
            Return AppState.Resizer
        End Get
    End Property

    Public ReadOnly Property col As Utilidades.Colorear
        Get
            Return AppState.ColoringHelper
        End Get
    End Property
End Module
