Namespace Global.App
    ''' <summary>
    ''' Hueco de la pantalla de cálculo que se guarda al cerrarla. Nadie le asigna otra, así que al
    ''' cerrar frmCalculo su instancia compartida vuelve a quedar vacía y la siguiente apertura crea una
    ''' pantalla nueva.
    ''' </summary>
    Friend Module CalculoFormSlot
        Public Value As Comisiones.frmCalculo
    End Module
End Namespace
