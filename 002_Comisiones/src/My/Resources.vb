Namespace My.Resources
    ''' <summary>
    ''' Recursos del programa: la separación en píxeles entre la pantalla y los formularios que se
    ''' abren sobre uno de sus paneles, y el manual de cálculo de comisiones (bajo la carpeta del
    ''' programa, el mismo que abre la configuración por intervalos).
    ''' </summary>
    Friend Module Resources
        Friend Const Cons_Sep_Pixel As Integer = 3
        Friend Const calArchManual As String = gc_sFolderDocsCom & "\75_Calculo_de_Comisiones_y_Reportes.pdf"
    End Module
End Namespace
