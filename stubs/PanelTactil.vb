' Sustituto de la biblioteca PanelTactil de la suite: un panel táctil que muestra una lista de botones
' (ObjetoPanel) en una cuadrícula de NumFilasPanelInterno x NumColumnasPanelInterno, con flechas para
' pasar de página cuando no caben. Al pulsar un botón, su ObjetoPanel lanza ClickBoton y se pasa a sí
' mismo como segundo argumento.
Namespace Global.PanelTactil

    Public Class ObjetoPanel
        Public Property VisibleLabel As Boolean
        Public Property ColorBoton As Color
        Public Property AlineacionTextoLabel As ContentAlignment
        Public Property ColorLetraLabel As Color
        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
        Public Property FuenteTextoBoton As Font
        Public Property TextoBoton As String = ""
        Public Property Anchor As AnchorStyles
        Public Property Valor As Object
        Public Property ColorMarcoBoton As Color

        Public Event ClickBoton(ByVal sender As Object, ByVal e As Object)

        Friend Sub Pulsar(ByVal boton As Object, ByVal e As EventArgs)
            RaiseEvent ClickBoton(boton, Me)
        End Sub
    End Class

    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorFondoPanel As Color
        Public Property ColorVisible As Boolean
        Public Property FlechaDerVisible As Boolean = True
        Public Property FlechaIzqVisible As Boolean = True
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer = 4
        Public Property NumFilasPanelInterno As Integer = 4

        Private _lista As New List(Of Object)
        Private _pagina As Integer

        Public Sub MostrarLista(ByVal lista As List(Of Object))
            _lista = lista
            _pagina = 0
            Dibujar()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Dibujar()
        End Sub

        Private Sub Dibujar()
            Controls.Clear()
            If ColorFondoPanel <> Color.Empty Then BackColor = ColorFondoPanel
            Dim porPagina As Integer = Math.Max(1, NumFilasPanelInterno * NumColumnasPanelInterno)
            Dim paginas As Integer = Math.Max(1, CInt(Math.Ceiling(_lista.Count / porPagina)))
            Dim flecha As Integer = If(paginas > 1, 40, 0)
            If flecha > 0 Then
                If FlechaIzqVisible Then AñadirFlecha("<", 0, -1)
                If FlechaDerVisible Then AñadirFlecha(">", Width - flecha, 1)
            End If
            Dim ancho As Integer = (Width - 2 * flecha) \ Math.Max(1, NumColumnasPanelInterno)
            Dim alto As Integer = Height \ Math.Max(1, NumFilasPanelInterno)
            For i As Integer = _pagina * porPagina To Math.Min(_lista.Count, (_pagina + 1) * porPagina) - 1
                Dim obj As ObjetoPanel = CType(_lista(i), ObjetoPanel)
                Dim n As Integer = i - _pagina * porPagina
                Dim boton As New Button
                boton.SetBounds(flecha + (n Mod NumColumnasPanelInterno) * ancho + 1, (n \ NumColumnasPanelInterno) * alto + 1, ancho - 2, alto - 2)
                boton.FlatStyle = FlatStyle.Flat
                If obj.ColorMarcoBoton <> Color.Empty Then boton.FlatAppearance.BorderColor = obj.ColorMarcoBoton
                boton.BackColor = obj.ColorBoton
                If obj.ColorLetraLabel <> Color.Empty Then boton.ForeColor = obj.ColorLetraLabel
                If obj.FuenteTextoBoton IsNot Nothing Then boton.Font = obj.FuenteTextoBoton
                boton.Text = obj.TextoBoton
                AddHandler boton.Click, AddressOf obj.Pulsar
                Controls.Add(boton)
            Next
        End Sub

        Private Sub AñadirFlecha(ByVal texto As String, ByVal x As Integer, ByVal paso As Integer)
            Dim flecha As New Button
            flecha.SetBounds(x, 0, 40, Height)
            flecha.Text = texto
            AddHandler flecha.Click, Sub()
                                         Dim porPagina As Integer = Math.Max(1, NumFilasPanelInterno * NumColumnasPanelInterno)
                                         Dim ultima As Integer = Math.Max(0, CInt(Math.Ceiling(_lista.Count / porPagina)) - 1)
                                         _pagina = Math.Min(ultima, Math.Max(0, _pagina + paso))
                                         Dibujar()
                                     End Sub
            Controls.Add(flecha)
        End Sub
    End Class

End Namespace
